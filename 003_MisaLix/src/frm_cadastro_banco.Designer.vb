Partial Class frm_cadastro_banco
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Projetista de Formulários do Windows
    'Pode ser modificado usando o Projetista de Formulários do Windows.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_banco))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = Nothing
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = Nothing
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        ToolTipSeparatorItem1 = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnTipoContato = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdBanco = New DevExpress.XtraGrid.GridControl()
        Me.grdViewBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.Aba_Boleto = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlCarteira = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCarteira = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpBoletoBancario = New DevExpress.XtraEditors.GroupControl()
        Me.btnGravarCarteira = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoCarteira = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlInstrucoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInstrucoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCedente = New DevExpress.XtraEditors.TextEdit()
        Me.chkAtivoBoleto = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMulta = New DevExpress.XtraEditors.TextEdit()
        Me.txtProtestar = New DevExpress.XtraEditors.TextEdit()
        Me.txtMensagem1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtMensagem2 = New DevExpress.XtraEditors.TextEdit()
        Me.cboCarteira = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboInstituicao1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboInstituicao2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboAceito = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEspDoc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboInstituicaoHomologadas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMensagem3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtJurasMora = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaCarteira = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBoletoBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Limite_Saldo = New DevExpress.XtraTab.XtraTabPage()
        Me.lcDadosFinanceirosBanco = New DevExpress.XtraLayout.LayoutControl()
        Me.grpPlanoDespesas = New DevExpress.XtraEditors.GroupControl()
        Me.btnLimpaPlanoDespesas = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano4Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.grpTaxas = New DevExpress.XtraEditors.GroupControl()
        Me.lblTaxaMensal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaxa = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTaxaMensal = New DevExpress.XtraEditors.TextEdit()
        Me.grpPlanoReceitas = New DevExpress.XtraEditors.GroupControl()
        Me.btnLimpaPlanoReceitas = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano4Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.grpSaldo = New DevExpress.XtraEditors.GroupControl()
        Me.txtLimite = New DevExpress.XtraEditors.TextEdit()
        Me.txtSaldoLimite = New DevExpress.XtraEditors.TextEdit()
        Me.txtSaldo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lcgDadosFinanceirosBanco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSaldo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlanoDespesas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlanoReceitas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTaxas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Dados_Banco = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grpContato = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtRedeSocialContato = New DevExpress.XtraEditors.TextEdit()
        Me.lblRedeSocial = New DevExpress.XtraEditors.LabelControl()
        Me.cboTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAdicionarContato = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDDContato = New DevExpress.XtraEditors.LabelControl()
        Me.txtDDContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblTipoContato = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefoneContato = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmailContato = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.grpDados = New DevExpress.XtraEditors.GroupControl()
        Me.chkAplicacao = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAgenciaDigito = New DevExpress.XtraEditors.TextEdit()
        Me.chkPermitirVisualizarOrcamento = New DevExpress.XtraEditors.CheckEdit()
        Me.lblCodigo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.lblDigito = New DevExpress.XtraEditors.LabelControl()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.txtAgencia = New DevExpress.XtraEditors.TextEdit()
        Me.lblAgencia = New DevExpress.XtraEditors.LabelControl()
        Me.txtConta = New DevExpress.XtraEditors.TextEdit()
        Me.lblConta = New DevExpress.XtraEditors.LabelControl()
        Me.chkDesativado = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDigito = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeCedente = New DevExpress.XtraEditors.TextEdit()
        Me.chkCompartilhado = New DevExpress.XtraEditors.CheckEdit()
        Me.grpEndereco = New DevExpress.XtraEditors.GroupControl()
        Me.lblReferencia = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.lblCidade = New DevExpress.XtraEditors.LabelControl()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.lblBairro = New DevExpress.XtraEditors.LabelControl()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.lblCEP = New DevExpress.XtraEditors.LabelControl()
        Me.txtCEP = New DevExpress.XtraEditors.TextEdit()
        Me.lblEndereco = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.lblComplemento = New DevExpress.XtraEditors.LabelControl()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumero = New DevExpress.XtraEditors.LabelControl()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.grdContatos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgDadosBanco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaCantotosBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciContatosBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEnderecoBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDadosBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Tab_Banco = New DevExpress.XtraTab.XtraTabControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.layoutControlCadastroBanco = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgCadastroBanco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaBancos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabCadastroBanco = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Boleto.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBoletoBancario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBoletoBancario.SuspendLayout()
        CType(Me.txtDescricaoCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlInstrucoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInstrucoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCedente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivoBoleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMulta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProtestar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCarteira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicao1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicao2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAceito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEspDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInstituicaoHomologadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJurasMora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaCarteira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBoletoBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Limite_Saldo.SuspendLayout()
        CType(Me.lcDadosFinanceirosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcDadosFinanceirosBanco.SuspendLayout()
        CType(Me.grpPlanoDespesas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPlanoDespesas.SuspendLayout()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTaxas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTaxas.SuspendLayout()
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxaMensal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPlanoReceitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPlanoReceitas.SuspendLayout()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSaldo.SuspendLayout()
        CType(Me.txtLimite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldoLimite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDadosFinanceirosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlanoDespesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlanoReceitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTaxas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Dados_Banco.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grpContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContato.SuspendLayout()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDados.SuspendLayout()
        CType(Me.chkAplicacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgenciaDigito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitirVisualizarOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeCedente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompartilhado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEndereco.SuspendLayout()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDadosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaCantotosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciContatosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEnderecoBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDadosBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Banco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Banco.SuspendLayout()
        CType(Me.layoutControlCadastroBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlCadastroBanco.SuspendLayout()
        CType(Me.lcgCadastroBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaBancos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabCadastroBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnImprimir, Me.btnVoltar, Me.BarStaticItem1, Me.btnTipoContato, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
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
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnTipoContato
        '
        Me.btnTipoContato.Caption = "Cargo Empresa"
        Me.btnTipoContato.Glyph = CType(resources.GetObject("btnTipoContato.Glyph"), System.Drawing.Image)
        Me.btnTipoContato.Id = 7
        Me.btnTipoContato.LargeGlyph = CType(resources.GetObject("btnTipoContato.LargeGlyph"), System.Drawing.Image)
        Me.btnTipoContato.Name = "btnTipoContato"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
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
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnTipoContato)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'grdBanco
        '
        Me.grdBanco.Location = New System.Drawing.Point(577, 2)
        Me.grdBanco.MainView = Me.grdViewBanco
        Me.grdBanco.MenuManager = Me.RibbonControl1
        Me.grdBanco.Name = "grdBanco"
        Me.grdBanco.Size = New System.Drawing.Size(429, 471)
        Me.grdBanco.TabIndex = 50
        Me.grdBanco.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBanco})
        '
        'grdViewBanco
        '
        Me.grdViewBanco.GridControl = Me.grdBanco
        Me.grdViewBanco.Name = "grdViewBanco"
        '
        'Aba_Boleto
        '
        Me.Aba_Boleto.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Boleto.Appearance.Header.Options.UseFont = True
        Me.Aba_Boleto.Controls.Add(Me.LayoutControl2)
        Me.Aba_Boleto.Image = CType(resources.GetObject("Aba_Boleto.Image"), System.Drawing.Image)
        Me.Aba_Boleto.Name = "Aba_Boleto"
        Me.Aba_Boleto.PageVisible = False
        Me.Aba_Boleto.Size = New System.Drawing.Size(565, 440)
        Me.Aba_Boleto.Text = "Boleto Bancário"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlCarteira)
        Me.LayoutControl2.Controls.Add(Me.grpBoletoBancario)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(710, 292, 250, 350)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(565, 440)
        Me.LayoutControl2.TabIndex = 48
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlCarteira
        '
        Me.grdControlCarteira.Location = New System.Drawing.Point(2, 256)
        Me.grdControlCarteira.MainView = Me.grdViewCarteira
        Me.grdControlCarteira.MenuManager = Me.RibbonControl1
        Me.grdControlCarteira.Name = "grdControlCarteira"
        Me.grdControlCarteira.Size = New System.Drawing.Size(561, 182)
        Me.grdControlCarteira.TabIndex = 47
        Me.grdControlCarteira.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCarteira})
        '
        'grdViewCarteira
        '
        Me.grdViewCarteira.GridControl = Me.grdControlCarteira
        Me.grdViewCarteira.Name = "grdViewCarteira"
        '
        'grpBoletoBancario
        '
        Me.grpBoletoBancario.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBoletoBancario.AppearanceCaption.Options.UseFont = True
        Me.grpBoletoBancario.CaptionImage = CType(resources.GetObject("grpBoletoBancario.CaptionImage"), System.Drawing.Image)
        Me.grpBoletoBancario.Controls.Add(Me.btnGravarCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl25)
        Me.grpBoletoBancario.Controls.Add(Me.txtDescricaoCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl21)
        Me.grpBoletoBancario.Controls.Add(Me.grdControlInstrucoes)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl20)
        Me.grpBoletoBancario.Controls.Add(Me.txtCodigoCedente)
        Me.grpBoletoBancario.Controls.Add(Me.chkAtivoBoleto)
        Me.grpBoletoBancario.Controls.Add(Me.txtMulta)
        Me.grpBoletoBancario.Controls.Add(Me.txtProtestar)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem1)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem2)
        Me.grpBoletoBancario.Controls.Add(Me.cboCarteira)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicao1)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicao2)
        Me.grpBoletoBancario.Controls.Add(Me.cboAceito)
        Me.grpBoletoBancario.Controls.Add(Me.cboEspDoc)
        Me.grpBoletoBancario.Controls.Add(Me.cboInstituicaoHomologadas)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl24)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl23)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl22)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl19)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl18)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl17)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl16)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl15)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl12)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl11)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl10)
        Me.grpBoletoBancario.Controls.Add(Me.txtMensagem3)
        Me.grpBoletoBancario.Controls.Add(Me.txtJurasMora)
        Me.grpBoletoBancario.Controls.Add(Me.LabelControl5)
        Me.grpBoletoBancario.Location = New System.Drawing.Point(2, 2)
        Me.grpBoletoBancario.Name = "grpBoletoBancario"
        Me.grpBoletoBancario.Size = New System.Drawing.Size(561, 250)
        Me.grpBoletoBancario.TabIndex = 46
        Me.grpBoletoBancario.Text = "Boleto Bancário"
        '
        'btnGravarCarteira
        '
        Me.btnGravarCarteira.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravarCarteira.Appearance.Options.UseFont = True
        Me.btnGravarCarteira.Image = CType(resources.GetObject("btnGravarCarteira.Image"), System.Drawing.Image)
        Me.btnGravarCarteira.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGravarCarteira.Location = New System.Drawing.Point(241, 222)
        Me.btnGravarCarteira.Name = "btnGravarCarteira"
        Me.btnGravarCarteira.Size = New System.Drawing.Size(34, 23)
        Me.btnGravarCarteira.TabIndex = 45
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(87, 24)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl25.TabIndex = 50
        Me.LabelControl25.Text = "Descrição(ex: SIMPLES)"
        '
        'txtDescricaoCarteira
        '
        Me.txtDescricaoCarteira.EnterMoveNextControl = True
        Me.txtDescricaoCarteira.Location = New System.Drawing.Point(87, 43)
        Me.txtDescricaoCarteira.MenuManager = Me.RibbonControl1
        Me.txtDescricaoCarteira.Name = "txtDescricaoCarteira"
        Me.txtDescricaoCarteira.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoCarteira.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoCarteira.Size = New System.Drawing.Size(162, 20)
        Me.txtDescricaoCarteira.TabIndex = 34
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Location = New System.Drawing.Point(281, 70)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl21.TabIndex = 49
        Me.LabelControl21.Text = "Instruções"
        '
        'grdControlInstrucoes
        '
        Me.grdControlInstrucoes.Location = New System.Drawing.Point(281, 89)
        Me.grdControlInstrucoes.MainView = Me.grdViewInstrucoes
        Me.grdControlInstrucoes.MenuManager = Me.RibbonControl1
        Me.grdControlInstrucoes.Name = "grdControlInstrucoes"
        Me.grdControlInstrucoes.Size = New System.Drawing.Size(270, 156)
        Me.grdControlInstrucoes.TabIndex = 46
        Me.grdControlInstrucoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInstrucoes})
        '
        'grdViewInstrucoes
        '
        Me.grdViewInstrucoes.GridControl = Me.grdControlInstrucoes
        Me.grdViewInstrucoes.Name = "grdViewInstrucoes"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Location = New System.Drawing.Point(463, 24)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl20.TabIndex = 46
        Me.LabelControl20.Text = "Código Cedente"
        '
        'txtCodigoCedente
        '
        Me.txtCodigoCedente.EnterMoveNextControl = True
        Me.txtCodigoCedente.Location = New System.Drawing.Point(463, 43)
        Me.txtCodigoCedente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCedente.Name = "txtCodigoCedente"
        Me.txtCodigoCedente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoCedente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoCedente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCedente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCedente.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoCedente.TabIndex = 38
        '
        'chkAtivoBoleto
        '
        Me.chkAtivoBoleto.Location = New System.Drawing.Point(457, 320)
        Me.chkAtivoBoleto.Name = "chkAtivoBoleto"
        Me.chkAtivoBoleto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAtivoBoleto.Properties.Appearance.Options.UseFont = True
        Me.chkAtivoBoleto.Properties.Caption = "Ativar Boleto"
        Me.chkAtivoBoleto.Size = New System.Drawing.Size(102, 19)
        Me.chkAtivoBoleto.TabIndex = 39
        Me.chkAtivoBoleto.Visible = False
        '
        'txtMulta
        '
        Me.txtMulta.EnterMoveNextControl = True
        Me.txtMulta.Location = New System.Drawing.Point(117, 87)
        Me.txtMulta.MenuManager = Me.RibbonControl1
        Me.txtMulta.Name = "txtMulta"
        Me.txtMulta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMulta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMulta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMulta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMulta.Size = New System.Drawing.Size(100, 20)
        Me.txtMulta.TabIndex = 40
        '
        'txtProtestar
        '
        Me.txtProtestar.EnterMoveNextControl = True
        Me.txtProtestar.Location = New System.Drawing.Point(221, 87)
        Me.txtProtestar.MenuManager = Me.RibbonControl1
        Me.txtProtestar.Name = "txtProtestar"
        Me.txtProtestar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtProtestar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtProtestar.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtProtestar.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtProtestar.Size = New System.Drawing.Size(54, 20)
        Me.txtProtestar.TabIndex = 41
        '
        'txtMensagem1
        '
        Me.txtMensagem1.EnterMoveNextControl = True
        Me.txtMensagem1.Location = New System.Drawing.Point(6, 135)
        Me.txtMensagem1.MenuManager = Me.RibbonControl1
        Me.txtMensagem1.Name = "txtMensagem1"
        Me.txtMensagem1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem1.Properties.MaxLength = 50
        Me.txtMensagem1.Size = New System.Drawing.Size(269, 20)
        Me.txtMensagem1.TabIndex = 42
        '
        'txtMensagem2
        '
        Me.txtMensagem2.EnterMoveNextControl = True
        Me.txtMensagem2.Location = New System.Drawing.Point(6, 180)
        Me.txtMensagem2.MenuManager = Me.RibbonControl1
        Me.txtMensagem2.Name = "txtMensagem2"
        Me.txtMensagem2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem2.Properties.MaxLength = 50
        Me.txtMensagem2.Size = New System.Drawing.Size(269, 20)
        Me.txtMensagem2.TabIndex = 43
        '
        'cboCarteira
        '
        Me.cboCarteira.EnterMoveNextControl = True
        Me.cboCarteira.Location = New System.Drawing.Point(255, 43)
        Me.cboCarteira.MenuManager = Me.RibbonControl1
        Me.cboCarteira.Name = "cboCarteira"
        Me.cboCarteira.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCarteira.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCarteira.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCarteira.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCarteira.Size = New System.Drawing.Size(55, 20)
        Me.cboCarteira.TabIndex = 35
        '
        'cboInstituicao1
        '
        Me.cboInstituicao1.EnterMoveNextControl = True
        Me.cboInstituicao1.Location = New System.Drawing.Point(276, 339)
        Me.cboInstituicao1.MenuManager = Me.RibbonControl1
        Me.cboInstituicao1.Name = "cboInstituicao1"
        Me.cboInstituicao1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicao1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicao1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicao1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicao1.Size = New System.Drawing.Size(141, 20)
        Me.cboInstituicao1.TabIndex = 35
        '
        'cboInstituicao2
        '
        Me.cboInstituicao2.EnterMoveNextControl = True
        Me.cboInstituicao2.Location = New System.Drawing.Point(423, 339)
        Me.cboInstituicao2.MenuManager = Me.RibbonControl1
        Me.cboInstituicao2.Name = "cboInstituicao2"
        Me.cboInstituicao2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicao2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicao2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicao2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicao2.Size = New System.Drawing.Size(136, 20)
        Me.cboInstituicao2.TabIndex = 36
        '
        'cboAceito
        '
        Me.cboAceito.EnterMoveNextControl = True
        Me.cboAceito.Location = New System.Drawing.Point(396, 43)
        Me.cboAceito.MenuManager = Me.RibbonControl1
        Me.cboAceito.Name = "cboAceito"
        Me.cboAceito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboAceito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboAceito.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAceito.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboAceito.Size = New System.Drawing.Size(61, 20)
        Me.cboAceito.TabIndex = 37
        '
        'cboEspDoc
        '
        Me.cboEspDoc.EnterMoveNextControl = True
        Me.cboEspDoc.Location = New System.Drawing.Point(316, 43)
        Me.cboEspDoc.MenuManager = Me.RibbonControl1
        Me.cboEspDoc.Name = "cboEspDoc"
        Me.cboEspDoc.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEspDoc.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEspDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEspDoc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEspDoc.Size = New System.Drawing.Size(74, 20)
        Me.cboEspDoc.TabIndex = 36
        '
        'cboInstituicaoHomologadas
        '
        Me.cboInstituicaoHomologadas.EnterMoveNextControl = True
        Me.cboInstituicaoHomologadas.Location = New System.Drawing.Point(5, 43)
        Me.cboInstituicaoHomologadas.MenuManager = Me.RibbonControl1
        Me.cboInstituicaoHomologadas.Name = "cboInstituicaoHomologadas"
        Me.cboInstituicaoHomologadas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInstituicaoHomologadas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInstituicaoHomologadas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInstituicaoHomologadas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInstituicaoHomologadas.Size = New System.Drawing.Size(76, 20)
        Me.cboInstituicaoHomologadas.TabIndex = 33
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Location = New System.Drawing.Point(423, 320)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl24.TabIndex = 20
        Me.LabelControl24.Text = "2° Instrução"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Location = New System.Drawing.Point(396, 24)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl23.TabIndex = 19
        Me.LabelControl23.Text = "Aceito"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Location = New System.Drawing.Point(316, 24)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl22.TabIndex = 18
        Me.LabelControl22.Text = "Esp. Doc"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Location = New System.Drawing.Point(255, 24)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl19.TabIndex = 15
        Me.LabelControl19.Text = "Carteira"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Location = New System.Drawing.Point(5, 70)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl18.TabIndex = 14
        Me.LabelControl18.Text = "Juras Mora(am)%"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Location = New System.Drawing.Point(117, 70)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Text = "Multa %"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Location = New System.Drawing.Point(6, 116)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl16.TabIndex = 12
        Me.LabelControl16.Text = "Mensagem 1 (Max 50 caracteres)"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Location = New System.Drawing.Point(6, 206)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Text = "Mensagem 3 (Max 50 caracteres)"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Location = New System.Drawing.Point(6, 161)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(190, 13)
        Me.LabelControl12.TabIndex = 10
        Me.LabelControl12.Text = "Mensagem 2 (Max 50 caracteres)"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(221, 69)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl11.TabIndex = 9
        Me.LabelControl11.Text = "Protestar"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(276, 320)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "1° Instrução"
        '
        'txtMensagem3
        '
        Me.txtMensagem3.EnterMoveNextControl = True
        Me.txtMensagem3.Location = New System.Drawing.Point(5, 225)
        Me.txtMensagem3.MenuManager = Me.RibbonControl1
        Me.txtMensagem3.Name = "txtMensagem3"
        Me.txtMensagem3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMensagem3.Properties.MaxLength = 50
        Me.txtMensagem3.Size = New System.Drawing.Size(230, 20)
        Me.txtMensagem3.TabIndex = 44
        '
        'txtJurasMora
        '
        Me.txtJurasMora.EnterMoveNextControl = True
        Me.txtJurasMora.Location = New System.Drawing.Point(5, 87)
        Me.txtJurasMora.MenuManager = Me.RibbonControl1
        Me.txtJurasMora.Name = "txtJurasMora"
        Me.txtJurasMora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtJurasMora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtJurasMora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtJurasMora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtJurasMora.Size = New System.Drawing.Size(106, 20)
        Me.txtJurasMora.TabIndex = 39
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Homologadas"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaCarteira, Me.lciBoletoBanco})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(565, 440)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lciListaCarteira
        '
        Me.lciListaCarteira.Control = Me.grdControlCarteira
        Me.lciListaCarteira.CustomizationFormText = "lciListaCarteira"
        Me.lciListaCarteira.Location = New System.Drawing.Point(0, 254)
        Me.lciListaCarteira.MaxSize = New System.Drawing.Size(565, 0)
        Me.lciListaCarteira.MinSize = New System.Drawing.Size(565, 154)
        Me.lciListaCarteira.Name = "lciListaCarteira"
        Me.lciListaCarteira.Size = New System.Drawing.Size(565, 186)
        Me.lciListaCarteira.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciListaCarteira.Text = "lciListaCarteira"
        Me.lciListaCarteira.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaCarteira.TextToControlDistance = 0
        Me.lciListaCarteira.TextVisible = False
        '
        'lciBoletoBanco
        '
        Me.lciBoletoBanco.Control = Me.grpBoletoBancario
        Me.lciBoletoBanco.CustomizationFormText = "lciBoletoBanco"
        Me.lciBoletoBanco.Location = New System.Drawing.Point(0, 0)
        Me.lciBoletoBanco.MaxSize = New System.Drawing.Size(565, 254)
        Me.lciBoletoBanco.MinSize = New System.Drawing.Size(565, 254)
        Me.lciBoletoBanco.Name = "lciBoletoBanco"
        Me.lciBoletoBanco.Size = New System.Drawing.Size(565, 254)
        Me.lciBoletoBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBoletoBanco.Text = "lciBoletoBanco"
        Me.lciBoletoBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBoletoBanco.TextToControlDistance = 0
        Me.lciBoletoBanco.TextVisible = False
        '
        'Aba_Limite_Saldo
        '
        Me.Aba_Limite_Saldo.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Limite_Saldo.Appearance.Header.Options.UseFont = True
        Me.Aba_Limite_Saldo.Controls.Add(Me.lcDadosFinanceirosBanco)
        Me.Aba_Limite_Saldo.Image = CType(resources.GetObject("Aba_Limite_Saldo.Image"), System.Drawing.Image)
        Me.Aba_Limite_Saldo.Name = "Aba_Limite_Saldo"
        Me.Aba_Limite_Saldo.Size = New System.Drawing.Size(565, 440)
        Me.Aba_Limite_Saldo.Text = "Limite e Saldo/ Plano de Conta"
        '
        'lcDadosFinanceirosBanco
        '
        Me.lcDadosFinanceirosBanco.AllowCustomizationMenu = False
        Me.lcDadosFinanceirosBanco.Controls.Add(Me.grpPlanoDespesas)
        Me.lcDadosFinanceirosBanco.Controls.Add(Me.grpTaxas)
        Me.lcDadosFinanceirosBanco.Controls.Add(Me.grpPlanoReceitas)
        Me.lcDadosFinanceirosBanco.Controls.Add(Me.grpSaldo)
        Me.lcDadosFinanceirosBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcDadosFinanceirosBanco.Location = New System.Drawing.Point(0, 0)
        Me.lcDadosFinanceirosBanco.Name = "lcDadosFinanceirosBanco"
        Me.lcDadosFinanceirosBanco.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(382, 423, 250, 350)
        Me.lcDadosFinanceirosBanco.Root = Me.lcgDadosFinanceirosBanco
        Me.lcDadosFinanceirosBanco.Size = New System.Drawing.Size(565, 440)
        Me.lcDadosFinanceirosBanco.TabIndex = 45
        Me.lcDadosFinanceirosBanco.Text = "LayoutControl2"
        '
        'grpPlanoDespesas
        '
        Me.grpPlanoDespesas.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPlanoDespesas.AppearanceCaption.Options.UseFont = True
        Me.grpPlanoDespesas.CaptionImage = CType(resources.GetObject("grpPlanoDespesas.CaptionImage"), System.Drawing.Image)
        Me.grpPlanoDespesas.Controls.Add(Me.btnLimpaPlanoDespesas)
        Me.grpPlanoDespesas.Controls.Add(Me.LabelControl1)
        Me.grpPlanoDespesas.Controls.Add(Me.LabelControl7)
        Me.grpPlanoDespesas.Controls.Add(Me.LabelControl8)
        Me.grpPlanoDespesas.Controls.Add(Me.LabelControl9)
        Me.grpPlanoDespesas.Controls.Add(Me.txtPlano4Despesas)
        Me.grpPlanoDespesas.Controls.Add(Me.txtPlano3Despesas)
        Me.grpPlanoDespesas.Controls.Add(Me.txtPlano2Despesas)
        Me.grpPlanoDespesas.Controls.Add(Me.txtPlano1Despesas)
        Me.grpPlanoDespesas.Location = New System.Drawing.Point(2, 71)
        Me.grpPlanoDespesas.Name = "grpPlanoDespesas"
        Me.grpPlanoDespesas.Size = New System.Drawing.Size(561, 70)
        Me.grpPlanoDespesas.TabIndex = 32
        Me.grpPlanoDespesas.Text = "Plano Despesas"
        '
        'btnLimpaPlanoDespesas
        '
        Me.btnLimpaPlanoDespesas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoDespesas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoDespesas.Image = CType(resources.GetObject("btnLimpaPlanoDespesas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimpaPlanoDespesas.Location = New System.Drawing.Point(508, 43)
        Me.btnLimpaPlanoDespesas.Name = "btnLimpaPlanoDespesas"
        Me.btnLimpaPlanoDespesas.Size = New System.Drawing.Size(34, 23)
        Me.btnLimpaPlanoDespesas.TabIndex = 37
        Me.btnLimpaPlanoDespesas.TabStop = False
        Me.btnLimpaPlanoDespesas.ToolTip = "Limpa Planos"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(384, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl1.TabIndex = 64
        Me.LabelControl1.Text = "Plano 4"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(121, 13)
        Me.LabelControl7.TabIndex = 63
        Me.LabelControl7.Text = "Plano 1 (F2-Consulta)"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Location = New System.Drawing.Point(140, 27)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl8.TabIndex = 62
        Me.LabelControl8.Text = "Plano 2"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Location = New System.Drawing.Point(269, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 61
        Me.LabelControl9.Text = "Plano 3"
        '
        'txtPlano4Despesas
        '
        Me.txtPlano4Despesas.EnterMoveNextControl = True
        Me.txtPlano4Despesas.Location = New System.Drawing.Point(384, 46)
        Me.txtPlano4Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Despesas.Name = "txtPlano4Despesas"
        Me.txtPlano4Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Despesas.Properties.ReadOnly = True
        Me.txtPlano4Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Despesas.TabIndex = 36
        Me.txtPlano4Despesas.TabStop = False
        '
        'txtPlano3Despesas
        '
        Me.txtPlano3Despesas.EnterMoveNextControl = True
        Me.txtPlano3Despesas.Location = New System.Drawing.Point(269, 46)
        Me.txtPlano3Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Despesas.Name = "txtPlano3Despesas"
        Me.txtPlano3Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Despesas.Properties.ReadOnly = True
        Me.txtPlano3Despesas.Size = New System.Drawing.Size(111, 20)
        Me.txtPlano3Despesas.TabIndex = 35
        Me.txtPlano3Despesas.TabStop = False
        '
        'txtPlano2Despesas
        '
        Me.txtPlano2Despesas.EnterMoveNextControl = True
        Me.txtPlano2Despesas.Location = New System.Drawing.Point(140, 46)
        Me.txtPlano2Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Despesas.Name = "txtPlano2Despesas"
        Me.txtPlano2Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Despesas.Properties.ReadOnly = True
        Me.txtPlano2Despesas.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano2Despesas.TabIndex = 34
        Me.txtPlano2Despesas.TabStop = False
        '
        'txtPlano1Despesas
        '
        Me.txtPlano1Despesas.EnterMoveNextControl = True
        Me.txtPlano1Despesas.Location = New System.Drawing.Point(5, 46)
        Me.txtPlano1Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Despesas.Name = "txtPlano1Despesas"
        Me.txtPlano1Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Despesas.Properties.ReadOnly = True
        Me.txtPlano1Despesas.Size = New System.Drawing.Size(131, 20)
        Me.txtPlano1Despesas.TabIndex = 33
        '
        'grpTaxas
        '
        Me.grpTaxas.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTaxas.AppearanceCaption.Options.UseFont = True
        Me.grpTaxas.CaptionImage = CType(resources.GetObject("grpTaxas.CaptionImage"), System.Drawing.Image)
        Me.grpTaxas.Controls.Add(Me.lblTaxaMensal)
        Me.grpTaxas.Controls.Add(Me.lblTaxa)
        Me.grpTaxas.Controls.Add(Me.txtTaxa)
        Me.grpTaxas.Controls.Add(Me.txtTaxaMensal)
        Me.grpTaxas.Location = New System.Drawing.Point(2, 219)
        Me.grpTaxas.Name = "grpTaxas"
        Me.grpTaxas.Size = New System.Drawing.Size(561, 219)
        Me.grpTaxas.TabIndex = 44
        Me.grpTaxas.Text = "Taxas"
        Me.grpTaxas.Visible = False
        '
        'lblTaxaMensal
        '
        Me.lblTaxaMensal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaMensal.Location = New System.Drawing.Point(108, 28)
        Me.lblTaxaMensal.Name = "lblTaxaMensal"
        Me.lblTaxaMensal.Size = New System.Drawing.Size(71, 13)
        Me.lblTaxaMensal.TabIndex = 3
        Me.lblTaxaMensal.Text = "Taxa Mensal"
        '
        'lblTaxa
        '
        Me.lblTaxa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxa.Location = New System.Drawing.Point(5, 28)
        Me.lblTaxa.Name = "lblTaxa"
        Me.lblTaxa.Size = New System.Drawing.Size(28, 13)
        Me.lblTaxa.TabIndex = 2
        Me.lblTaxa.Text = "Taxa"
        '
        'txtTaxa
        '
        Me.txtTaxa.Location = New System.Drawing.Point(4, 42)
        Me.txtTaxa.MenuManager = Me.RibbonControl1
        Me.txtTaxa.Name = "txtTaxa"
        Me.txtTaxa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxa.Size = New System.Drawing.Size(100, 20)
        Me.txtTaxa.TabIndex = 45
        '
        'txtTaxaMensal
        '
        Me.txtTaxaMensal.Location = New System.Drawing.Point(108, 42)
        Me.txtTaxaMensal.MenuManager = Me.RibbonControl1
        Me.txtTaxaMensal.Name = "txtTaxaMensal"
        Me.txtTaxaMensal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTaxaMensal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTaxaMensal.Size = New System.Drawing.Size(100, 20)
        Me.txtTaxaMensal.TabIndex = 46
        '
        'grpPlanoReceitas
        '
        Me.grpPlanoReceitas.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPlanoReceitas.AppearanceCaption.Options.UseFont = True
        Me.grpPlanoReceitas.CaptionImage = CType(resources.GetObject("grpPlanoReceitas.CaptionImage"), System.Drawing.Image)
        Me.grpPlanoReceitas.Controls.Add(Me.btnLimpaPlanoReceitas)
        Me.grpPlanoReceitas.Controls.Add(Me.lblPlano4)
        Me.grpPlanoReceitas.Controls.Add(Me.lblPlano1)
        Me.grpPlanoReceitas.Controls.Add(Me.lblPlano2)
        Me.grpPlanoReceitas.Controls.Add(Me.lblPlano3)
        Me.grpPlanoReceitas.Controls.Add(Me.txtPlano4Receitas)
        Me.grpPlanoReceitas.Controls.Add(Me.txtPlano3Receitas)
        Me.grpPlanoReceitas.Controls.Add(Me.txtPlano2Receitas)
        Me.grpPlanoReceitas.Controls.Add(Me.txtPlano1Receitas)
        Me.grpPlanoReceitas.Location = New System.Drawing.Point(2, 145)
        Me.grpPlanoReceitas.Name = "grpPlanoReceitas"
        Me.grpPlanoReceitas.Size = New System.Drawing.Size(561, 70)
        Me.grpPlanoReceitas.TabIndex = 38
        Me.grpPlanoReceitas.Text = "Plano Receitas"
        '
        'btnLimpaPlanoReceitas
        '
        Me.btnLimpaPlanoReceitas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoReceitas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoReceitas.Image = CType(resources.GetObject("btnLimpaPlanoReceitas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoReceitas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimpaPlanoReceitas.Location = New System.Drawing.Point(508, 43)
        Me.btnLimpaPlanoReceitas.Name = "btnLimpaPlanoReceitas"
        Me.btnLimpaPlanoReceitas.Size = New System.Drawing.Size(34, 23)
        Me.btnLimpaPlanoReceitas.TabIndex = 43
        Me.btnLimpaPlanoReceitas.TabStop = False
        Me.btnLimpaPlanoReceitas.ToolTip = "Limpa Planos"
        '
        'lblPlano4
        '
        Me.lblPlano4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano4.Location = New System.Drawing.Point(384, 27)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano4.TabIndex = 64
        Me.lblPlano4.Text = "Plano 4"
        '
        'lblPlano1
        '
        Me.lblPlano1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano1.Location = New System.Drawing.Point(4, 27)
        Me.lblPlano1.Name = "lblPlano1"
        Me.lblPlano1.Size = New System.Drawing.Size(121, 13)
        Me.lblPlano1.TabIndex = 63
        Me.lblPlano1.Text = "Plano 1 (F2-Consulta)"
        '
        'lblPlano2
        '
        Me.lblPlano2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano2.Location = New System.Drawing.Point(145, 27)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano2.TabIndex = 62
        Me.lblPlano2.Text = "Plano 2"
        '
        'lblPlano3
        '
        Me.lblPlano3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano3.Location = New System.Drawing.Point(269, 27)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano3.TabIndex = 61
        Me.lblPlano3.Text = "Plano 3"
        '
        'txtPlano4Receitas
        '
        Me.txtPlano4Receitas.EnterMoveNextControl = True
        Me.txtPlano4Receitas.Location = New System.Drawing.Point(384, 46)
        Me.txtPlano4Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Receitas.Name = "txtPlano4Receitas"
        Me.txtPlano4Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Receitas.Properties.ReadOnly = True
        Me.txtPlano4Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Receitas.TabIndex = 42
        Me.txtPlano4Receitas.TabStop = False
        '
        'txtPlano3Receitas
        '
        Me.txtPlano3Receitas.EnterMoveNextControl = True
        Me.txtPlano3Receitas.Location = New System.Drawing.Point(269, 46)
        Me.txtPlano3Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Receitas.Name = "txtPlano3Receitas"
        Me.txtPlano3Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Receitas.Properties.ReadOnly = True
        Me.txtPlano3Receitas.Size = New System.Drawing.Size(111, 20)
        Me.txtPlano3Receitas.TabIndex = 41
        Me.txtPlano3Receitas.TabStop = False
        '
        'txtPlano2Receitas
        '
        Me.txtPlano2Receitas.EnterMoveNextControl = True
        Me.txtPlano2Receitas.Location = New System.Drawing.Point(140, 46)
        Me.txtPlano2Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Receitas.Name = "txtPlano2Receitas"
        Me.txtPlano2Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Receitas.Properties.ReadOnly = True
        Me.txtPlano2Receitas.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano2Receitas.TabIndex = 40
        Me.txtPlano2Receitas.TabStop = False
        '
        'txtPlano1Receitas
        '
        Me.txtPlano1Receitas.Location = New System.Drawing.Point(3, 46)
        Me.txtPlano1Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Receitas.Name = "txtPlano1Receitas"
        Me.txtPlano1Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Receitas.Properties.ReadOnly = True
        Me.txtPlano1Receitas.Size = New System.Drawing.Size(132, 20)
        Me.txtPlano1Receitas.TabIndex = 39
        '
        'grpSaldo
        '
        Me.grpSaldo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSaldo.AppearanceCaption.Options.UseFont = True
        Me.grpSaldo.CaptionImage = CType(resources.GetObject("grpSaldo.CaptionImage"), System.Drawing.Image)
        Me.grpSaldo.Controls.Add(Me.txtLimite)
        Me.grpSaldo.Controls.Add(Me.txtSaldoLimite)
        Me.grpSaldo.Controls.Add(Me.txtSaldo)
        Me.grpSaldo.Controls.Add(Me.LabelControl4)
        Me.grpSaldo.Controls.Add(Me.LabelControl3)
        Me.grpSaldo.Controls.Add(Me.LabelControl2)
        Me.grpSaldo.Location = New System.Drawing.Point(2, 2)
        Me.grpSaldo.Name = "grpSaldo"
        Me.grpSaldo.Size = New System.Drawing.Size(561, 65)
        Me.grpSaldo.TabIndex = 28
        Me.grpSaldo.Text = "Saldo"
        '
        'txtLimite
        '
        Me.txtLimite.EnterMoveNextControl = True
        Me.txtLimite.Location = New System.Drawing.Point(5, 41)
        Me.txtLimite.MenuManager = Me.RibbonControl1
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimite.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimite.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimite.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimite.Size = New System.Drawing.Size(150, 20)
        Me.txtLimite.TabIndex = 30
        '
        'txtSaldoLimite
        '
        Me.txtSaldoLimite.EnterMoveNextControl = True
        Me.txtSaldoLimite.Location = New System.Drawing.Point(159, 41)
        Me.txtSaldoLimite.MenuManager = Me.RibbonControl1
        Me.txtSaldoLimite.Name = "txtSaldoLimite"
        Me.txtSaldoLimite.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSaldoLimite.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldoLimite.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldoLimite.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSaldoLimite.Properties.ReadOnly = True
        Me.txtSaldoLimite.Size = New System.Drawing.Size(150, 20)
        Me.txtSaldoLimite.TabIndex = 31
        Me.txtSaldoLimite.Visible = False
        '
        'txtSaldo
        '
        Me.txtSaldo.EnterMoveNextControl = True
        Me.txtSaldo.Location = New System.Drawing.Point(313, 41)
        Me.txtSaldo.MenuManager = Me.RibbonControl1
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSaldo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSaldo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSaldo.Properties.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(150, 20)
        Me.txtSaldo.TabIndex = 29
        Me.txtSaldo.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(159, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Saldo + Limite"
        Me.LabelControl4.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Limite"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(313, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Saldo"
        Me.LabelControl2.Visible = False
        '
        'lcgDadosFinanceirosBanco
        '
        Me.lcgDadosFinanceirosBanco.CustomizationFormText = "lcgDadosFinanceirosBanco"
        Me.lcgDadosFinanceirosBanco.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgDadosFinanceirosBanco.GroupBordersVisible = False
        Me.lcgDadosFinanceirosBanco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSaldo, Me.lciPlanoDespesas, Me.lciPlanoReceitas, Me.lciTaxas})
        Me.lcgDadosFinanceirosBanco.Location = New System.Drawing.Point(0, 0)
        Me.lcgDadosFinanceirosBanco.Name = "lcgDadosFinanceirosBanco"
        Me.lcgDadosFinanceirosBanco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgDadosFinanceirosBanco.Size = New System.Drawing.Size(565, 440)
        Me.lcgDadosFinanceirosBanco.Text = "lcgDadosFinanceirosBanco"
        Me.lcgDadosFinanceirosBanco.TextVisible = False
        '
        'lciSaldo
        '
        Me.lciSaldo.Control = Me.grpSaldo
        Me.lciSaldo.CustomizationFormText = "lciSaldo"
        Me.lciSaldo.Location = New System.Drawing.Point(0, 0)
        Me.lciSaldo.MaxSize = New System.Drawing.Size(565, 69)
        Me.lciSaldo.MinSize = New System.Drawing.Size(565, 69)
        Me.lciSaldo.Name = "lciSaldo"
        Me.lciSaldo.Size = New System.Drawing.Size(565, 69)
        Me.lciSaldo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSaldo.Text = "lciSaldo"
        Me.lciSaldo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSaldo.TextToControlDistance = 0
        Me.lciSaldo.TextVisible = False
        '
        'lciPlanoDespesas
        '
        Me.lciPlanoDespesas.Control = Me.grpPlanoDespesas
        Me.lciPlanoDespesas.CustomizationFormText = "lciPlanoDespesas"
        Me.lciPlanoDespesas.Location = New System.Drawing.Point(0, 69)
        Me.lciPlanoDespesas.MaxSize = New System.Drawing.Size(565, 74)
        Me.lciPlanoDespesas.MinSize = New System.Drawing.Size(565, 74)
        Me.lciPlanoDespesas.Name = "lciPlanoDespesas"
        Me.lciPlanoDespesas.Size = New System.Drawing.Size(565, 74)
        Me.lciPlanoDespesas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlanoDespesas.Text = "lciPlanoDespesas"
        Me.lciPlanoDespesas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPlanoDespesas.TextToControlDistance = 0
        Me.lciPlanoDespesas.TextVisible = False
        '
        'lciPlanoReceitas
        '
        Me.lciPlanoReceitas.Control = Me.grpPlanoReceitas
        Me.lciPlanoReceitas.CustomizationFormText = "lciPlanoReceitas"
        Me.lciPlanoReceitas.Location = New System.Drawing.Point(0, 143)
        Me.lciPlanoReceitas.MaxSize = New System.Drawing.Size(565, 74)
        Me.lciPlanoReceitas.MinSize = New System.Drawing.Size(565, 74)
        Me.lciPlanoReceitas.Name = "lciPlanoReceitas"
        Me.lciPlanoReceitas.Size = New System.Drawing.Size(565, 74)
        Me.lciPlanoReceitas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPlanoReceitas.Text = "lciPlanoReceitas"
        Me.lciPlanoReceitas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPlanoReceitas.TextToControlDistance = 0
        Me.lciPlanoReceitas.TextVisible = False
        '
        'lciTaxas
        '
        Me.lciTaxas.Control = Me.grpTaxas
        Me.lciTaxas.CustomizationFormText = "lciTaxas"
        Me.lciTaxas.Location = New System.Drawing.Point(0, 217)
        Me.lciTaxas.MinSize = New System.Drawing.Size(104, 24)
        Me.lciTaxas.Name = "lciTaxas"
        Me.lciTaxas.Size = New System.Drawing.Size(565, 223)
        Me.lciTaxas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTaxas.Text = "lciTaxas"
        Me.lciTaxas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTaxas.TextToControlDistance = 0
        Me.lciTaxas.TextVisible = False
        '
        'Aba_Dados_Banco
        '
        Me.Aba_Dados_Banco.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Dados_Banco.Appearance.Header.Image = CType(resources.GetObject("Aba_Dados_Banco.Appearance.Header.Image"), System.Drawing.Image)
        Me.Aba_Dados_Banco.Appearance.Header.Options.UseFont = True
        Me.Aba_Dados_Banco.Appearance.Header.Options.UseImage = True
        Me.Aba_Dados_Banco.Controls.Add(Me.LayoutControl1)
        Me.Aba_Dados_Banco.Image = CType(resources.GetObject("Aba_Dados_Banco.Image"), System.Drawing.Image)
        Me.Aba_Dados_Banco.Name = "Aba_Dados_Banco"
        Me.Aba_Dados_Banco.Size = New System.Drawing.Size(565, 440)
        Me.Aba_Dados_Banco.Text = "Dados Banco"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.grpContato)
        Me.LayoutControl1.Controls.Add(Me.grpDados)
        Me.LayoutControl1.Controls.Add(Me.grpEndereco)
        Me.LayoutControl1.Controls.Add(Me.grdContatos)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(284, 0, 278, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.lcgDadosBanco
        Me.LayoutControl1.Size = New System.Drawing.Size(565, 440)
        Me.LayoutControl1.TabIndex = 20
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grpContato
        '
        Me.grpContato.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpContato.AppearanceCaption.Options.UseFont = True
        Me.grpContato.CaptionImage = CType(resources.GetObject("grpContato.CaptionImage"), System.Drawing.Image)
        Me.grpContato.Controls.Add(Me.LabelControl14)
        Me.grpContato.Controls.Add(Me.txtNomeContato)
        Me.grpContato.Controls.Add(Me.LabelControl13)
        Me.grpContato.Controls.Add(Me.txtRamalContato)
        Me.grpContato.Controls.Add(Me.txtIdContato)
        Me.grpContato.Controls.Add(Me.txtRedeSocialContato)
        Me.grpContato.Controls.Add(Me.lblRedeSocial)
        Me.grpContato.Controls.Add(Me.cboTipoContato)
        Me.grpContato.Controls.Add(Me.btnAdicionarContato)
        Me.grpContato.Controls.Add(Me.lblDDContato)
        Me.grpContato.Controls.Add(Me.txtDDContato)
        Me.grpContato.Controls.Add(Me.txtEmail)
        Me.grpContato.Controls.Add(Me.lblTipoContato)
        Me.grpContato.Controls.Add(Me.lblTelefoneContato)
        Me.grpContato.Controls.Add(Me.lblEmailContato)
        Me.grpContato.Controls.Add(Me.txtTelefone)
        Me.grpContato.Location = New System.Drawing.Point(2, 226)
        Me.grpContato.Name = "grpContato"
        Me.grpContato.Size = New System.Drawing.Size(561, 110)
        Me.grpContato.TabIndex = 19
        Me.grpContato.Text = "Contato"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Location = New System.Drawing.Point(8, 27)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl14.TabIndex = 63
        Me.LabelControl14.Text = "Nome"
        '
        'txtNomeContato
        '
        Me.txtNomeContato.EditValue = ""
        Me.txtNomeContato.EnterMoveNextControl = True
        Me.txtNomeContato.Location = New System.Drawing.Point(6, 40)
        Me.txtNomeContato.MenuManager = Me.RibbonControl1
        Me.txtNomeContato.Name = "txtNomeContato"
        Me.txtNomeContato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtNomeContato.Properties.Appearance.Options.UseFont = True
        Me.txtNomeContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNomeContato.Properties.MaxLength = 100
        Me.txtNomeContato.Size = New System.Drawing.Size(211, 20)
        Me.txtNomeContato.TabIndex = 18
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Location = New System.Drawing.Point(475, 24)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl13.TabIndex = 61
        Me.LabelControl13.Text = "Ramal"
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EditValue = ""
        Me.txtRamalContato.EnterMoveNextControl = True
        Me.txtRamalContato.Location = New System.Drawing.Point(475, 40)
        Me.txtRamalContato.MenuManager = Me.RibbonControl1
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRamalContato.Properties.Appearance.Options.UseFont = True
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRamalContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRamalContato.Properties.MaxLength = 9
        Me.txtRamalContato.Size = New System.Drawing.Size(72, 20)
        Me.txtRamalContato.TabIndex = 22
        '
        'txtIdContato
        '
        Me.txtIdContato.Location = New System.Drawing.Point(513, 14)
        Me.txtIdContato.MenuManager = Me.RibbonControl1
        Me.txtIdContato.Name = "txtIdContato"
        Me.txtIdContato.Size = New System.Drawing.Size(30, 20)
        Me.txtIdContato.TabIndex = 59
        Me.txtIdContato.Visible = False
        '
        'txtRedeSocialContato
        '
        Me.txtRedeSocialContato.EditValue = ""
        Me.txtRedeSocialContato.EnterMoveNextControl = True
        Me.txtRedeSocialContato.Location = New System.Drawing.Point(317, 85)
        Me.txtRedeSocialContato.MenuManager = Me.RibbonControl1
        Me.txtRedeSocialContato.Name = "txtRedeSocialContato"
        Me.txtRedeSocialContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocialContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocialContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocialContato.Properties.MaxLength = 100
        Me.txtRedeSocialContato.Size = New System.Drawing.Size(190, 20)
        Me.txtRedeSocialContato.TabIndex = 24
        '
        'lblRedeSocial
        '
        Me.lblRedeSocial.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRedeSocial.Location = New System.Drawing.Point(317, 69)
        Me.lblRedeSocial.Name = "lblRedeSocial"
        Me.lblRedeSocial.Size = New System.Drawing.Size(65, 13)
        Me.lblRedeSocial.TabIndex = 56
        Me.lblRedeSocial.Text = "Rede Social"
        '
        'cboTipoContato
        '
        Me.cboTipoContato.EditValue = ""
        Me.cboTipoContato.EnterMoveNextControl = True
        Me.cboTipoContato.Location = New System.Drawing.Point(223, 40)
        Me.cboTipoContato.MenuManager = Me.RibbonControl1
        Me.cboTipoContato.Name = "cboTipoContato"
        Me.cboTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoContato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoContato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoContato.Size = New System.Drawing.Size(108, 20)
        Me.cboTipoContato.TabIndex = 19
        '
        'btnAdicionarContato
        '
        Me.btnAdicionarContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarContato.Appearance.Options.UseFont = True
        Me.btnAdicionarContato.Image = CType(resources.GetObject("btnAdicionarContato.Image"), System.Drawing.Image)
        Me.btnAdicionarContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdicionarContato.Location = New System.Drawing.Point(513, 82)
        Me.btnAdicionarContato.Name = "btnAdicionarContato"
        Me.btnAdicionarContato.Size = New System.Drawing.Size(34, 23)
        Me.btnAdicionarContato.TabIndex = 25
        '
        'lblDDContato
        '
        Me.lblDDContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDDContato.Location = New System.Drawing.Point(338, 27)
        Me.lblDDContato.Name = "lblDDContato"
        Me.lblDDContato.Size = New System.Drawing.Size(24, 13)
        Me.lblDDContato.TabIndex = 55
        Me.lblDDContato.Text = "DDD"
        '
        'txtDDContato
        '
        Me.txtDDContato.EditValue = ""
        Me.txtDDContato.EnterMoveNextControl = True
        Me.txtDDContato.Location = New System.Drawing.Point(337, 40)
        Me.txtDDContato.MenuManager = Me.RibbonControl1
        Me.txtDDContato.Name = "txtDDContato"
        Me.txtDDContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDContato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDDContato.Properties.MaxLength = 3
        Me.txtDDContato.Size = New System.Drawing.Size(25, 20)
        Me.txtDDContato.TabIndex = 20
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(6, 85)
        Me.txtEmail.MenuManager = Me.RibbonControl1
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(305, 20)
        Me.txtEmail.TabIndex = 23
        '
        'lblTipoContato
        '
        Me.lblTipoContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTipoContato.Location = New System.Drawing.Point(223, 27)
        Me.lblTipoContato.Name = "lblTipoContato"
        Me.lblTipoContato.Size = New System.Drawing.Size(85, 13)
        Me.lblTipoContato.TabIndex = 54
        Me.lblTipoContato.Text = "Cargo Empresa"
        '
        'lblTelefoneContato
        '
        Me.lblTelefoneContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelefoneContato.Location = New System.Drawing.Point(367, 24)
        Me.lblTelefoneContato.Name = "lblTelefoneContato"
        Me.lblTelefoneContato.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefoneContato.TabIndex = 53
        Me.lblTelefoneContato.Text = "Telefone"
        '
        'lblEmailContato
        '
        Me.lblEmailContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEmailContato.Location = New System.Drawing.Point(6, 69)
        Me.lblEmailContato.Name = "lblEmailContato"
        Me.lblEmailContato.Size = New System.Drawing.Size(30, 13)
        Me.lblEmailContato.TabIndex = 52
        Me.lblEmailContato.Text = "Email"
        '
        'txtTelefone
        '
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.EnterMoveNextControl = True
        Me.txtTelefone.Location = New System.Drawing.Point(367, 40)
        Me.txtTelefone.MenuManager = Me.RibbonControl1
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTelefone.Properties.Appearance.Options.UseFont = True
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefone.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTelefone.Properties.MaxLength = 9
        Me.txtTelefone.Size = New System.Drawing.Size(103, 20)
        Me.txtTelefone.TabIndex = 21
        '
        'grpDados
        '
        Me.grpDados.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDados.Appearance.Options.UseFont = True
        Me.grpDados.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDados.AppearanceCaption.Options.UseFont = True
        Me.grpDados.CaptionImage = CType(resources.GetObject("grpDados.CaptionImage"), System.Drawing.Image)
        Me.grpDados.Controls.Add(Me.chkAplicacao)
        Me.grpDados.Controls.Add(Me.LabelControl6)
        Me.grpDados.Controls.Add(Me.txtAgenciaDigito)
        Me.grpDados.Controls.Add(Me.chkPermitirVisualizarOrcamento)
        Me.grpDados.Controls.Add(Me.lblCodigo)
        Me.grpDados.Controls.Add(Me.txtCodigo)
        Me.grpDados.Controls.Add(Me.lblDigito)
        Me.grpDados.Controls.Add(Me.txtNome)
        Me.grpDados.Controls.Add(Me.lblNome)
        Me.grpDados.Controls.Add(Me.txtAgencia)
        Me.grpDados.Controls.Add(Me.lblAgencia)
        Me.grpDados.Controls.Add(Me.txtConta)
        Me.grpDados.Controls.Add(Me.lblConta)
        Me.grpDados.Controls.Add(Me.chkDesativado)
        Me.grpDados.Controls.Add(Me.txtDigito)
        Me.grpDados.Controls.Add(Me.txtNomeCedente)
        Me.grpDados.Controls.Add(Me.chkCompartilhado)
        Me.grpDados.Location = New System.Drawing.Point(2, 2)
        Me.grpDados.Name = "grpDados"
        Me.grpDados.Size = New System.Drawing.Size(561, 110)
        Me.grpDados.TabIndex = 0
        Me.grpDados.Text = "Dados"
        '
        'chkAplicacao
        '
        Me.chkAplicacao.EnterMoveNextControl = True
        Me.chkAplicacao.Location = New System.Drawing.Point(447, 62)
        Me.chkAplicacao.MenuManager = Me.RibbonControl1
        Me.chkAplicacao.Name = "chkAplicacao"
        Me.chkAplicacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAplicacao.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.chkAplicacao.Properties.Appearance.Options.UseFont = True
        Me.chkAplicacao.Properties.Appearance.Options.UseForeColor = True
        Me.chkAplicacao.Properties.Caption = "Aplicação"
        Me.chkAplicacao.Size = New System.Drawing.Size(87, 19)
        ToolTipTitleItem1.Text = "Aplicação"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Habilite caso esta conta seja para aplicações"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.chkAplicacao.SuperTip = SuperToolTip1
        Me.chkAplicacao.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(253, 27)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl6.TabIndex = 33
        Me.LabelControl6.Text = "Digito Ag."
        '
        'txtAgenciaDigito
        '
        Me.txtAgenciaDigito.EnterMoveNextControl = True
        Me.txtAgenciaDigito.Location = New System.Drawing.Point(253, 40)
        Me.txtAgenciaDigito.MenuManager = Me.RibbonControl1
        Me.txtAgenciaDigito.Name = "txtAgenciaDigito"
        Me.txtAgenciaDigito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAgenciaDigito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAgenciaDigito.Size = New System.Drawing.Size(54, 20)
        Me.txtAgenciaDigito.TabIndex = 4
        '
        'chkPermitirVisualizarOrcamento
        '
        Me.chkPermitirVisualizarOrcamento.EnterMoveNextControl = True
        Me.chkPermitirVisualizarOrcamento.Location = New System.Drawing.Point(5, 62)
        Me.chkPermitirVisualizarOrcamento.MenuManager = Me.RibbonControl1
        Me.chkPermitirVisualizarOrcamento.Name = "chkPermitirVisualizarOrcamento"
        Me.chkPermitirVisualizarOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermitirVisualizarOrcamento.Properties.Appearance.Options.UseFont = True
        Me.chkPermitirVisualizarOrcamento.Properties.Caption = "Permitir Visualizar no Orçamento"
        Me.chkPermitirVisualizarOrcamento.Size = New System.Drawing.Size(241, 19)
        Me.chkPermitirVisualizarOrcamento.TabIndex = 18
        '
        'lblCodigo
        '
        Me.lblCodigo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.Location = New System.Drawing.Point(5, 27)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(38, 13)
        Me.lblCodigo.TabIndex = 20
        Me.lblCodigo.Text = "Código"
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(5, 40)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtCodigo.Properties.AppearanceFocused.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.txtCodigo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigo.Properties.HideSelection = False
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigo.TabIndex = 1
        '
        'lblDigito
        '
        Me.lblDigito.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigito.Location = New System.Drawing.Point(393, 27)
        Me.lblDigito.Name = "lblDigito"
        Me.lblDigito.Size = New System.Drawing.Size(51, 13)
        Me.lblDigito.TabIndex = 31
        Me.lblDigito.Text = "Digito Ct."
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(71, 40)
        Me.txtNome.MenuManager = Me.RibbonControl1
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNome.Size = New System.Drawing.Size(120, 20)
        Me.txtNome.TabIndex = 2
        '
        'lblNome
        '
        Me.lblNome.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(71, 27)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(103, 13)
        Me.lblNome.TabIndex = 26
        Me.lblNome.Text = "Nome Instituição*"
        '
        'txtAgencia
        '
        Me.txtAgencia.EditValue = ""
        Me.txtAgencia.EnterMoveNextControl = True
        Me.txtAgencia.Location = New System.Drawing.Point(197, 40)
        Me.txtAgencia.MenuManager = Me.RibbonControl1
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAgencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAgencia.Size = New System.Drawing.Size(50, 20)
        Me.txtAgencia.TabIndex = 3
        '
        'lblAgencia
        '
        Me.lblAgencia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgencia.Location = New System.Drawing.Point(197, 27)
        Me.lblAgencia.Name = "lblAgencia"
        Me.lblAgencia.Size = New System.Drawing.Size(45, 13)
        Me.lblAgencia.TabIndex = 25
        Me.lblAgencia.Text = "Agência"
        '
        'txtConta
        '
        Me.txtConta.EditValue = ""
        Me.txtConta.EnterMoveNextControl = True
        Me.txtConta.Location = New System.Drawing.Point(317, 40)
        Me.txtConta.MenuManager = Me.RibbonControl1
        Me.txtConta.Name = "txtConta"
        Me.txtConta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConta.Size = New System.Drawing.Size(70, 20)
        Me.txtConta.TabIndex = 5
        '
        'lblConta
        '
        Me.lblConta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConta.Location = New System.Drawing.Point(317, 27)
        Me.lblConta.Name = "lblConta"
        Me.lblConta.Size = New System.Drawing.Size(33, 13)
        Me.lblConta.TabIndex = 24
        Me.lblConta.Text = "Conta"
        '
        'chkDesativado
        '
        Me.chkDesativado.EnterMoveNextControl = True
        Me.chkDesativado.Location = New System.Drawing.Point(447, 43)
        Me.chkDesativado.MenuManager = Me.RibbonControl1
        Me.chkDesativado.Name = "chkDesativado"
        Me.chkDesativado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesativado.Properties.Appearance.Options.UseFont = True
        Me.chkDesativado.Properties.Caption = "Desativado"
        Me.chkDesativado.Size = New System.Drawing.Size(87, 19)
        Me.chkDesativado.TabIndex = 8
        '
        'txtDigito
        '
        Me.txtDigito.EnterMoveNextControl = True
        Me.txtDigito.Location = New System.Drawing.Point(393, 40)
        Me.txtDigito.MenuManager = Me.RibbonControl1
        Me.txtDigito.Name = "txtDigito"
        Me.txtDigito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDigito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDigito.Size = New System.Drawing.Size(51, 20)
        Me.txtDigito.TabIndex = 6
        '
        'txtNomeCedente
        '
        Me.txtNomeCedente.EnterMoveNextControl = True
        Me.txtNomeCedente.Location = New System.Drawing.Point(252, 62)
        Me.txtNomeCedente.MenuManager = Me.RibbonControl1
        Me.txtNomeCedente.Name = "txtNomeCedente"
        Me.txtNomeCedente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeCedente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeCedente.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeCedente.Size = New System.Drawing.Size(124, 20)
        Me.txtNomeCedente.TabIndex = 8
        Me.txtNomeCedente.Visible = False
        '
        'chkCompartilhado
        '
        Me.chkCompartilhado.EnterMoveNextControl = True
        Me.chkCompartilhado.Location = New System.Drawing.Point(447, 24)
        Me.chkCompartilhado.MenuManager = Me.RibbonControl1
        Me.chkCompartilhado.Name = "chkCompartilhado"
        Me.chkCompartilhado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompartilhado.Properties.Appearance.Options.UseFont = True
        Me.chkCompartilhado.Properties.Caption = "Compartilhado"
        Me.chkCompartilhado.Size = New System.Drawing.Size(104, 19)
        Me.chkCompartilhado.TabIndex = 7
        '
        'grpEndereco
        '
        Me.grpEndereco.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEndereco.AppearanceCaption.Options.UseFont = True
        Me.grpEndereco.CaptionImage = CType(resources.GetObject("grpEndereco.CaptionImage"), System.Drawing.Image)
        Me.grpEndereco.Controls.Add(Me.lblReferencia)
        Me.grpEndereco.Controls.Add(Me.txtReferencia)
        Me.grpEndereco.Controls.Add(Me.cboEstado)
        Me.grpEndereco.Controls.Add(Me.lblEstado)
        Me.grpEndereco.Controls.Add(Me.lblCidade)
        Me.grpEndereco.Controls.Add(Me.txtBairro)
        Me.grpEndereco.Controls.Add(Me.lblBairro)
        Me.grpEndereco.Controls.Add(Me.txtCidade)
        Me.grpEndereco.Controls.Add(Me.lblCEP)
        Me.grpEndereco.Controls.Add(Me.txtCEP)
        Me.grpEndereco.Controls.Add(Me.lblEndereco)
        Me.grpEndereco.Controls.Add(Me.txtNumero)
        Me.grpEndereco.Controls.Add(Me.lblComplemento)
        Me.grpEndereco.Controls.Add(Me.txtComplemento)
        Me.grpEndereco.Controls.Add(Me.lblNumero)
        Me.grpEndereco.Controls.Add(Me.txtEndereco)
        Me.grpEndereco.Location = New System.Drawing.Point(2, 116)
        Me.grpEndereco.Name = "grpEndereco"
        Me.grpEndereco.Size = New System.Drawing.Size(561, 106)
        Me.grpEndereco.TabIndex = 18
        Me.grpEndereco.Text = "Endereço"
        '
        'lblReferencia
        '
        Me.lblReferencia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferencia.Location = New System.Drawing.Point(8, 66)
        Me.lblReferencia.Name = "lblReferencia"
        Me.lblReferencia.Size = New System.Drawing.Size(61, 13)
        Me.lblReferencia.TabIndex = 55
        Me.lblReferencia.Text = "Referência"
        '
        'txtReferencia
        '
        Me.txtReferencia.EnterMoveNextControl = True
        Me.txtReferencia.Location = New System.Drawing.Point(4, 82)
        Me.txtReferencia.MenuManager = Me.RibbonControl1
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReferencia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferencia.Size = New System.Drawing.Size(196, 20)
        Me.txtReferencia.TabIndex = 14
        '
        'cboEstado
        '
        Me.cboEstado.EnterMoveNextControl = True
        Me.cboEstado.Location = New System.Drawing.Point(487, 82)
        Me.cboEstado.MenuManager = Me.RibbonControl1
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstado.Size = New System.Drawing.Size(60, 20)
        Me.cboEstado.TabIndex = 17
        '
        'lblEstado
        '
        Me.lblEstado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEstado.Location = New System.Drawing.Point(487, 63)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(38, 13)
        Me.lblEstado.TabIndex = 53
        Me.lblEstado.Text = "Estado"
        '
        'lblCidade
        '
        Me.lblCidade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCidade.Location = New System.Drawing.Point(362, 66)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(38, 13)
        Me.lblCidade.TabIndex = 52
        Me.lblCidade.Text = "Cidade"
        '
        'txtBairro
        '
        Me.txtBairro.EditValue = ""
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(206, 82)
        Me.txtBairro.MenuManager = Me.RibbonControl1
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairro.Size = New System.Drawing.Size(150, 20)
        Me.txtBairro.TabIndex = 15
        '
        'lblBairro
        '
        Me.lblBairro.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBairro.Location = New System.Drawing.Point(208, 66)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(34, 13)
        Me.lblBairro.TabIndex = 51
        Me.lblBairro.Text = "Bairro"
        '
        'txtCidade
        '
        Me.txtCidade.EditValue = ""
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(362, 82)
        Me.txtCidade.MenuManager = Me.RibbonControl1
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidade.Size = New System.Drawing.Size(119, 20)
        Me.txtCidade.TabIndex = 16
        '
        'lblCEP
        '
        Me.lblCEP.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCEP.Location = New System.Drawing.Point(8, 23)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(21, 13)
        Me.lblCEP.TabIndex = 47
        Me.lblCEP.Text = "Cep"
        '
        'txtCEP
        '
        Me.txtCEP.EditValue = ""
        Me.txtCEP.EnterMoveNextControl = True
        Me.txtCEP.Location = New System.Drawing.Point(6, 40)
        Me.txtCEP.MenuManager = Me.RibbonControl1
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCEP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCEP.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCEP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEP.Properties.MaxLength = 8
        Me.txtCEP.Size = New System.Drawing.Size(61, 20)
        Me.txtCEP.TabIndex = 10
        '
        'lblEndereco
        '
        Me.lblEndereco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEndereco.Location = New System.Drawing.Point(77, 23)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(52, 13)
        Me.lblEndereco.TabIndex = 46
        Me.lblEndereco.Text = "Endereço"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = ""
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(281, 40)
        Me.txtNumero.MenuManager = Me.RibbonControl1
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumero.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumero.Properties.DisplayFormat.FormatString = "999999"
        Me.txtNumero.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaxLength = 6
        Me.txtNumero.Size = New System.Drawing.Size(41, 20)
        Me.txtNumero.TabIndex = 12
        '
        'lblComplemento
        '
        Me.lblComplemento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblComplemento.Location = New System.Drawing.Point(328, 23)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(79, 13)
        Me.lblComplemento.TabIndex = 45
        Me.lblComplemento.Text = "Complemento"
        '
        'txtComplemento
        '
        Me.txtComplemento.EditValue = ""
        Me.txtComplemento.EnterMoveNextControl = True
        Me.txtComplemento.Location = New System.Drawing.Point(328, 40)
        Me.txtComplemento.MenuManager = Me.RibbonControl1
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplemento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplemento.Properties.MaxLength = 100
        Me.txtComplemento.Size = New System.Drawing.Size(222, 20)
        Me.txtComplemento.TabIndex = 13
        '
        'lblNumero
        '
        Me.lblNumero.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNumero.Location = New System.Drawing.Point(281, 23)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(13, 13)
        Me.lblNumero.TabIndex = 44
        Me.lblNumero.Text = "Nº"
        '
        'txtEndereco
        '
        Me.txtEndereco.EditValue = ""
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(74, 40)
        Me.txtEndereco.MenuManager = Me.RibbonControl1
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEndereco.Properties.MaxLength = 100
        Me.txtEndereco.Size = New System.Drawing.Size(198, 20)
        Me.txtEndereco.TabIndex = 11
        '
        'grdContatos
        '
        Me.grdContatos.Location = New System.Drawing.Point(2, 340)
        Me.grdContatos.MainView = Me.grdViewContatos
        Me.grdContatos.MenuManager = Me.RibbonControl1
        Me.grdContatos.Name = "grdContatos"
        Me.grdContatos.Size = New System.Drawing.Size(560, 100)
        Me.grdContatos.TabIndex = 26
        Me.grdContatos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatos})
        '
        'grdViewContatos
        '
        Me.grdViewContatos.GridControl = Me.grdContatos
        Me.grdViewContatos.Name = "grdViewContatos"
        '
        'lcgDadosBanco
        '
        Me.lcgDadosBanco.CustomizationFormText = "lcgDadosBanco"
        Me.lcgDadosBanco.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgDadosBanco.GroupBordersVisible = False
        Me.lcgDadosBanco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaCantotosBanco, Me.lciContatosBanco, Me.lciEnderecoBanco, Me.lciDadosBanco})
        Me.lcgDadosBanco.Location = New System.Drawing.Point(0, 0)
        Me.lcgDadosBanco.Name = "lcgDadosBanco"
        Me.lcgDadosBanco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgDadosBanco.Size = New System.Drawing.Size(565, 442)
        Me.lcgDadosBanco.Text = "lcgDadosBanco"
        Me.lcgDadosBanco.TextVisible = False
        '
        'lciListaCantotosBanco
        '
        Me.lciListaCantotosBanco.Control = Me.grdContatos
        Me.lciListaCantotosBanco.CustomizationFormText = "lciListaCantotosBanco"
        Me.lciListaCantotosBanco.Location = New System.Drawing.Point(0, 338)
        Me.lciListaCantotosBanco.MaxSize = New System.Drawing.Size(564, 0)
        Me.lciListaCantotosBanco.MinSize = New System.Drawing.Size(564, 104)
        Me.lciListaCantotosBanco.Name = "lciListaCantotosBanco"
        Me.lciListaCantotosBanco.Size = New System.Drawing.Size(565, 104)
        Me.lciListaCantotosBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciListaCantotosBanco.Text = "lciListaCantotosBanco"
        Me.lciListaCantotosBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaCantotosBanco.TextToControlDistance = 0
        Me.lciListaCantotosBanco.TextVisible = False
        '
        'lciContatosBanco
        '
        Me.lciContatosBanco.Control = Me.grpContato
        Me.lciContatosBanco.CustomizationFormText = "lciContatosBanco"
        Me.lciContatosBanco.Location = New System.Drawing.Point(0, 224)
        Me.lciContatosBanco.MaxSize = New System.Drawing.Size(565, 114)
        Me.lciContatosBanco.MinSize = New System.Drawing.Size(565, 114)
        Me.lciContatosBanco.Name = "lciContatosBanco"
        Me.lciContatosBanco.Size = New System.Drawing.Size(565, 114)
        Me.lciContatosBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciContatosBanco.Text = "lciContatosBanco"
        Me.lciContatosBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciContatosBanco.TextToControlDistance = 0
        Me.lciContatosBanco.TextVisible = False
        '
        'lciEnderecoBanco
        '
        Me.lciEnderecoBanco.Control = Me.grpEndereco
        Me.lciEnderecoBanco.CustomizationFormText = "lciEnderecoBanco"
        Me.lciEnderecoBanco.Location = New System.Drawing.Point(0, 114)
        Me.lciEnderecoBanco.MaxSize = New System.Drawing.Size(565, 110)
        Me.lciEnderecoBanco.MinSize = New System.Drawing.Size(549, 110)
        Me.lciEnderecoBanco.Name = "lciEnderecoBanco"
        Me.lciEnderecoBanco.Size = New System.Drawing.Size(565, 110)
        Me.lciEnderecoBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEnderecoBanco.Text = "lciEnderecoBanco"
        Me.lciEnderecoBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEnderecoBanco.TextToControlDistance = 0
        Me.lciEnderecoBanco.TextVisible = False
        '
        'lciDadosBanco
        '
        Me.lciDadosBanco.Control = Me.grpDados
        Me.lciDadosBanco.CustomizationFormText = "lciDadosBanco"
        Me.lciDadosBanco.Location = New System.Drawing.Point(0, 0)
        Me.lciDadosBanco.MaxSize = New System.Drawing.Size(565, 114)
        Me.lciDadosBanco.MinSize = New System.Drawing.Size(565, 114)
        Me.lciDadosBanco.Name = "lciDadosBanco"
        Me.lciDadosBanco.Size = New System.Drawing.Size(565, 114)
        Me.lciDadosBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDadosBanco.Text = "lciDadosBanco"
        Me.lciDadosBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDadosBanco.TextToControlDistance = 0
        Me.lciDadosBanco.TextVisible = False
        '
        'Tab_Banco
        '
        Me.Tab_Banco.Location = New System.Drawing.Point(2, 2)
        Me.Tab_Banco.Name = "Tab_Banco"
        Me.Tab_Banco.SelectedTabPage = Me.Aba_Dados_Banco
        Me.Tab_Banco.Size = New System.Drawing.Size(571, 471)
        Me.Tab_Banco.TabIndex = 2
        Me.Tab_Banco.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Dados_Banco, Me.Aba_Limite_Saldo, Me.Aba_Boleto})
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'layoutControlCadastroBanco
        '
        Me.layoutControlCadastroBanco.AllowCustomizationMenu = False
        Me.layoutControlCadastroBanco.Controls.Add(Me.grdBanco)
        Me.layoutControlCadastroBanco.Controls.Add(Me.Tab_Banco)
        Me.layoutControlCadastroBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlCadastroBanco.Location = New System.Drawing.Point(0, 115)
        Me.layoutControlCadastroBanco.Name = "layoutControlCadastroBanco"
        Me.layoutControlCadastroBanco.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(116, 331, 250, 350)
        Me.layoutControlCadastroBanco.OptionsFocus.EnableAutoTabOrder = False
        Me.layoutControlCadastroBanco.Root = Me.lcgCadastroBanco
        Me.layoutControlCadastroBanco.Size = New System.Drawing.Size(1008, 475)
        Me.layoutControlCadastroBanco.TabIndex = 53
        Me.layoutControlCadastroBanco.Text = "LayoutControl1"
        '
        'lcgCadastroBanco
        '
        Me.lcgCadastroBanco.CustomizationFormText = "lcgCadastroBanco"
        Me.lcgCadastroBanco.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgCadastroBanco.GroupBordersVisible = False
        Me.lcgCadastroBanco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaBancos, Me.lciTabCadastroBanco})
        Me.lcgCadastroBanco.Location = New System.Drawing.Point(0, 0)
        Me.lcgCadastroBanco.Name = "lcgCadastroBanco"
        Me.lcgCadastroBanco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCadastroBanco.Size = New System.Drawing.Size(1008, 475)
        Me.lcgCadastroBanco.Text = "lcgCadastroBanco"
        Me.lcgCadastroBanco.TextVisible = False
        '
        'lciListaBancos
        '
        Me.lciListaBancos.Control = Me.grdBanco
        Me.lciListaBancos.CustomizationFormText = "lciListaBancos"
        Me.lciListaBancos.Location = New System.Drawing.Point(575, 0)
        Me.lciListaBancos.Name = "lciListaBancos"
        Me.lciListaBancos.Size = New System.Drawing.Size(433, 475)
        Me.lciListaBancos.Text = "lciListaBancos"
        Me.lciListaBancos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaBancos.TextToControlDistance = 0
        Me.lciListaBancos.TextVisible = False
        '
        'lciTabCadastroBanco
        '
        Me.lciTabCadastroBanco.Control = Me.Tab_Banco
        Me.lciTabCadastroBanco.CustomizationFormText = "lciTabCadastroBanco"
        Me.lciTabCadastroBanco.Location = New System.Drawing.Point(0, 0)
        Me.lciTabCadastroBanco.MaxSize = New System.Drawing.Size(575, 0)
        Me.lciTabCadastroBanco.MinSize = New System.Drawing.Size(575, 24)
        Me.lciTabCadastroBanco.Name = "lciTabCadastroBanco"
        Me.lciTabCadastroBanco.Size = New System.Drawing.Size(575, 475)
        Me.lciTabCadastroBanco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabCadastroBanco.Text = "lciTabCadastroBanco"
        Me.lciTabCadastroBanco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabCadastroBanco.TextToControlDistance = 0
        Me.lciTabCadastroBanco.TextVisible = False
        '
        'frm_cadastro_banco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.layoutControlCadastroBanco)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_cadastro_banco"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banco"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Boleto.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBoletoBancario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBoletoBancario.ResumeLayout(False)
        Me.grpBoletoBancario.PerformLayout()
        CType(Me.txtDescricaoCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInstrucoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInstrucoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCedente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivoBoleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMulta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProtestar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCarteira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicao1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicao2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAceito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEspDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInstituicaoHomologadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJurasMora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaCarteira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBoletoBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Limite_Saldo.ResumeLayout(False)
        CType(Me.lcDadosFinanceirosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcDadosFinanceirosBanco.ResumeLayout(False)
        CType(Me.grpPlanoDespesas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPlanoDespesas.ResumeLayout(False)
        Me.grpPlanoDespesas.PerformLayout()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTaxas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTaxas.ResumeLayout(False)
        Me.grpTaxas.PerformLayout()
        CType(Me.txtTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxaMensal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPlanoReceitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPlanoReceitas.ResumeLayout(False)
        Me.grpPlanoReceitas.PerformLayout()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSaldo.ResumeLayout(False)
        Me.grpSaldo.PerformLayout()
        CType(Me.txtLimite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldoLimite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDadosFinanceirosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlanoDespesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlanoReceitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTaxas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Dados_Banco.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grpContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContato.ResumeLayout(False)
        Me.grpContato.PerformLayout()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDados.ResumeLayout(False)
        Me.grpDados.PerformLayout()
        CType(Me.chkAplicacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgenciaDigito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPermitirVisualizarOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDigito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeCedente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCompartilhado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEndereco.ResumeLayout(False)
        Me.grpEndereco.PerformLayout()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDadosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaCantotosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciContatosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEnderecoBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDadosBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Banco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Banco.ResumeLayout(False)
        CType(Me.layoutControlCadastroBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlCadastroBanco.ResumeLayout(False)
        CType(Me.lcgCadastroBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaBancos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabCadastroBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
