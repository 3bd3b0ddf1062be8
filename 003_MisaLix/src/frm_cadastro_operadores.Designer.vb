Partial Class frm_cadastro_operadores
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_operadores))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSenha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTipoContatoCadastro = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemCamposObrigatorios = New DevExpress.XtraBars.BarStaticItem()
        Me.rbpOperações = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.Tab_Operadores = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Pessoa_Perfil = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblPontos = New DevExpress.XtraEditors.LabelControl()
        Me.txtPontosOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblComissaoOrcamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblSetor = New DevExpress.XtraEditors.LabelControl()
        Me.lblPerfil = New DevExpress.XtraEditors.LabelControl()
        Me.cboComissaoOrcamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSetorOperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboPerfilOperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cboEstadoOperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkDesabilitado = New DevExpress.XtraEditors.CheckEdit()
        Me.lblEstadoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblCidadeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairroOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblSobreNomeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblBairroEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtSobreNomeOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtCidadeOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblCodigoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblCEPEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtCEPOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnderecoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblEnderecoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplementoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblComplementoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.Aba_Outros = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpDemissao = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDtNascimento = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAdmissao = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDataNascimento = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAdicionaCargoOperador = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSalarioProlaboreOperador = New DevExpress.XtraEditors.TextEdit()
        Me.cboCargoOperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.lblCarteiraProfissionalOperadores = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarteiraProfissionalOperadores = New DevExpress.XtraEditors.TextEdit()
        Me.lblCNHOperadores = New DevExpress.XtraEditors.LabelControl()
        Me.txtCNHOperadores = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPFOperadores = New DevExpress.XtraEditors.LabelControl()
        Me.txtCPFOperadores = New DevExpress.XtraEditors.TextEdit()
        Me.lblRgOperadores = New DevExpress.XtraEditors.LabelControl()
        Me.txtRGOperadores = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnLimpaPlano = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.Aba_Contatos = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAdicionaCargoEmpresa = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.lblNome = New DevExpress.XtraEditors.LabelControl()
        Me.lblRamal = New DevExpress.XtraEditors.LabelControl()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdContato = New DevExpress.XtraEditors.TextEdit()
        Me.chkRequerAutenticacao = New DevExpress.XtraEditors.CheckEdit()
        Me.cboConexao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblConexao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSmtp = New DevExpress.XtraEditors.LabelControl()
        Me.txtSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorta = New DevExpress.XtraEditors.TextEdit()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtRedeSocialContato = New DevExpress.XtraEditors.TextEdit()
        Me.lblRedeSocial = New DevExpress.XtraEditors.LabelControl()
        Me.cboTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAdicionarContato = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlContatosOperadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatosOperadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDDContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtDDContatoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailOperador = New DevExpress.XtraEditors.TextEdit()
        Me.lblTipoContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefoneContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmailContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefoneOperador = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlOperadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOperadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnPesquisaOperador = New DevExpress.XtraEditors.SimpleButton()
        Me.layoutControlCadastroOperadores = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPalavraPesquisaOperador = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcaoPesquisaOperador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.layoutControlGroupCadastroOperadores = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemTabsCadastroOperadores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemListaOperadores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupPesquisa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemCboOpcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Operadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Operadores.SuspendLayout()
        Me.Aba_Pessoa_Perfil.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPontosOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboComissaoOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPerfilOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cboEstadoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesabilitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairroOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSobreNomeOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidadeOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCEPOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnderecoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplementoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Outros.SuspendLayout()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.dtpDemissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDemissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataNascimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataNascimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtSalarioProlaboreOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCargoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtCarteiraProfissionalOperadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNHOperadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPFOperadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRGOperadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Contatos.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRequerAutenticacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConexao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContatosOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatosOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDContatoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlCadastroOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlCadastroOperadores.SuspendLayout()
        CType(Me.txtPalavraPesquisaOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoPesquisaOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCadastroOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemTabsCadastroOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemCboOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bsiGw, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnSenha, Me.btnVoltar, Me.btnImprimir, Me.btnTipoContatoCadastro, Me.bsItemCamposObrigatorios, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpOperações})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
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
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnSenha
        '
        Me.btnSenha.Caption = "Senha"
        Me.btnSenha.Id = 5
        Me.btnSenha.LargeGlyph = My.Resources.Resources.password32x32
        Me.btnSenha.LargeGlyphDisabled = My.Resources.Resources.desliga32x32
        Me.btnSenha.Name = "btnSenha"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 7
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnTipoContatoCadastro
        '
        Me.btnTipoContatoCadastro.Caption = "Cargo Empresa"
        Me.btnTipoContatoCadastro.Glyph = CType(resources.GetObject("btnTipoContatoCadastro.Glyph"), System.Drawing.Image)
        Me.btnTipoContatoCadastro.Id = 8
        Me.btnTipoContatoCadastro.LargeGlyph = CType(resources.GetObject("btnTipoContatoCadastro.LargeGlyph"), System.Drawing.Image)
        Me.btnTipoContatoCadastro.Name = "btnTipoContatoCadastro"
        '
        'bsItemCamposObrigatorios
        '
        Me.bsItemCamposObrigatorios.Caption = "* = Campos Obrigatorios"
        Me.bsItemCamposObrigatorios.Id = 9
        Me.bsItemCamposObrigatorios.Name = "bsItemCamposObrigatorios"
        Me.bsItemCamposObrigatorios.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rbpOperações
        '
        Me.rbpOperações.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
        Me.rbpOperações.Name = "rbpOperações"
        Me.rbpOperações.Text = "Operações"
        '
        'rpgNovo
        '
        Me.rpgNovo.AllowTextClipping = False
        Me.rpgNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpgNovo.Name = "rpgNovo"
        Me.rpgNovo.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSenha)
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
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnTipoContatoCadastro)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Visible = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsiGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemCamposObrigatorios)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'Tab_Operadores
        '
        Me.Tab_Operadores.Location = New System.Drawing.Point(0, 0)
        Me.Tab_Operadores.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab_Operadores.Name = "Tab_Operadores"
        Me.Tab_Operadores.SelectedTabPage = Me.Aba_Pessoa_Perfil
        Me.Tab_Operadores.Size = New System.Drawing.Size(563, 594)
        Me.Tab_Operadores.TabIndex = 2
        Me.Tab_Operadores.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Pessoa_Perfil, Me.Aba_Outros, Me.Aba_Contatos})
        '
        'Aba_Pessoa_Perfil
        '
        Me.Aba_Pessoa_Perfil.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Pessoa_Perfil.Appearance.Header.Options.UseFont = True
        Me.Aba_Pessoa_Perfil.Controls.Add(Me.GroupControl5)
        Me.Aba_Pessoa_Perfil.Controls.Add(Me.GroupControl1)
        Me.Aba_Pessoa_Perfil.Image = CType(resources.GetObject("Aba_Pessoa_Perfil.Image"), System.Drawing.Image)
        Me.Aba_Pessoa_Perfil.Name = "Aba_Pessoa_Perfil"
        Me.Aba_Pessoa_Perfil.Size = New System.Drawing.Size(557, 563)
        Me.Aba_Pessoa_Perfil.Text = "Dados Pessoais / Perfil"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImage = CType(resources.GetObject("GroupControl5.CaptionImage"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.LabelControl4)
        Me.GroupControl5.Controls.Add(Me.txtObservacao)
        Me.GroupControl5.Controls.Add(Me.lblPontos)
        Me.GroupControl5.Controls.Add(Me.txtPontosOperador)
        Me.GroupControl5.Controls.Add(Me.lblComissaoOrcamento)
        Me.GroupControl5.Controls.Add(Me.lblSetor)
        Me.GroupControl5.Controls.Add(Me.lblPerfil)
        Me.GroupControl5.Controls.Add(Me.cboComissaoOrcamento)
        Me.GroupControl5.Controls.Add(Me.cboSetorOperador)
        Me.GroupControl5.Controls.Add(Me.cboPerfilOperador)
        Me.GroupControl5.Location = New System.Drawing.Point(3, 157)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(549, 257)
        Me.GroupControl5.TabIndex = 13
        Me.GroupControl5.Text = "Configurações"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Location = New System.Drawing.Point(2, 66)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl4.TabIndex = 57
        Me.LabelControl4.Text = "Observação"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(2, 80)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(543, 151)
        Me.txtObservacao.TabIndex = 19
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'lblPontos
        '
        Me.lblPontos.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPontos.Location = New System.Drawing.Point(484, 24)
        Me.lblPontos.Name = "lblPontos"
        Me.lblPontos.Size = New System.Drawing.Size(39, 13)
        Me.lblPontos.TabIndex = 56
        Me.lblPontos.Text = "Pontos"
        '
        'txtPontosOperador
        '
        Me.txtPontosOperador.EnterMoveNextControl = True
        Me.txtPontosOperador.Location = New System.Drawing.Point(484, 40)
        Me.txtPontosOperador.MenuManager = Me.RibbonControl1
        Me.txtPontosOperador.Name = "txtPontosOperador"
        Me.txtPontosOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPontosOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPontosOperador.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPontosOperador.Size = New System.Drawing.Size(64, 20)
        Me.txtPontosOperador.TabIndex = 17
        '
        'lblComissaoOrcamento
        '
        Me.lblComissaoOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblComissaoOrcamento.Location = New System.Drawing.Point(357, 24)
        Me.lblComissaoOrcamento.Name = "lblComissaoOrcamento"
        Me.lblComissaoOrcamento.Size = New System.Drawing.Size(120, 13)
        Me.lblComissaoOrcamento.TabIndex = 54
        Me.lblComissaoOrcamento.Text = "Comissão Orçamento"
        '
        'lblSetor
        '
        Me.lblSetor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSetor.Location = New System.Drawing.Point(241, 24)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(31, 13)
        Me.lblSetor.TabIndex = 53
        Me.lblSetor.Text = "Setor"
        '
        'lblPerfil
        '
        Me.lblPerfil.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPerfil.Location = New System.Drawing.Point(2, 24)
        Me.lblPerfil.Name = "lblPerfil"
        Me.lblPerfil.Size = New System.Drawing.Size(29, 13)
        Me.lblPerfil.TabIndex = 52
        Me.lblPerfil.Text = "Perfil"
        '
        'cboComissaoOrcamento
        '
        Me.cboComissaoOrcamento.EnterMoveNextControl = True
        Me.cboComissaoOrcamento.Location = New System.Drawing.Point(357, 40)
        Me.cboComissaoOrcamento.MenuManager = Me.RibbonControl1
        Me.cboComissaoOrcamento.Name = "cboComissaoOrcamento"
        Me.cboComissaoOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboComissaoOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboComissaoOrcamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboComissaoOrcamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboComissaoOrcamento.Size = New System.Drawing.Size(123, 20)
        Me.cboComissaoOrcamento.TabIndex = 16
        '
        'cboSetorOperador
        '
        Me.cboSetorOperador.EnterMoveNextControl = True
        Me.cboSetorOperador.Location = New System.Drawing.Point(241, 40)
        Me.cboSetorOperador.MenuManager = Me.RibbonControl1
        Me.cboSetorOperador.Name = "cboSetorOperador"
        Me.cboSetorOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSetorOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSetorOperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorOperador.Size = New System.Drawing.Size(112, 20)
        Me.cboSetorOperador.TabIndex = 15
        '
        'cboPerfilOperador
        '
        Me.cboPerfilOperador.EnterMoveNextControl = True
        Me.cboPerfilOperador.Location = New System.Drawing.Point(2, 40)
        Me.cboPerfilOperador.MenuManager = Me.RibbonControl1
        Me.cboPerfilOperador.Name = "cboPerfilOperador"
        Me.cboPerfilOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPerfilOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPerfilOperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPerfilOperador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPerfilOperador.Size = New System.Drawing.Size(235, 20)
        Me.cboPerfilOperador.TabIndex = 14
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.cboEstadoOperador)
        Me.GroupControl1.Controls.Add(Me.chkDesabilitado)
        Me.GroupControl1.Controls.Add(Me.lblEstadoEntregador)
        Me.GroupControl1.Controls.Add(Me.lblNomeEntregador)
        Me.GroupControl1.Controls.Add(Me.lblCidadeEntregador)
        Me.GroupControl1.Controls.Add(Me.txtNomeOperador)
        Me.GroupControl1.Controls.Add(Me.txtBairroOperador)
        Me.GroupControl1.Controls.Add(Me.lblSobreNomeEntregador)
        Me.GroupControl1.Controls.Add(Me.lblBairroEntregador)
        Me.GroupControl1.Controls.Add(Me.txtSobreNomeOperador)
        Me.GroupControl1.Controls.Add(Me.txtCidadeOperador)
        Me.GroupControl1.Controls.Add(Me.lblCodigoEntregador)
        Me.GroupControl1.Controls.Add(Me.lblCEPEntregador)
        Me.GroupControl1.Controls.Add(Me.txtCodigoOperador)
        Me.GroupControl1.Controls.Add(Me.txtCEPOperador)
        Me.GroupControl1.Controls.Add(Me.txtEnderecoOperador)
        Me.GroupControl1.Controls.Add(Me.lblEnderecoEntregador)
        Me.GroupControl1.Controls.Add(Me.lblNumeroEntregador)
        Me.GroupControl1.Controls.Add(Me.txtNumeroOperador)
        Me.GroupControl1.Controls.Add(Me.txtComplementoOperador)
        Me.GroupControl1.Controls.Add(Me.lblComplementoEntregador)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(549, 151)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Nome / Sobrenome"
        '
        'cboEstadoOperador
        '
        Me.cboEstadoOperador.EnterMoveNextControl = True
        Me.cboEstadoOperador.Location = New System.Drawing.Point(478, 120)
        Me.cboEstadoOperador.MenuManager = Me.RibbonControl1
        Me.cboEstadoOperador.Name = "cboEstadoOperador"
        Me.cboEstadoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstadoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstadoOperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoOperador.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboEstadoOperador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstadoOperador.Size = New System.Drawing.Size(60, 20)
        Me.cboEstadoOperador.TabIndex = 12
        '
        'chkDesabilitado
        '
        Me.chkDesabilitado.EnterMoveNextControl = True
        Me.chkDesabilitado.Location = New System.Drawing.Point(452, 40)
        Me.chkDesabilitado.MenuManager = Me.RibbonControl1
        Me.chkDesabilitado.Name = "chkDesabilitado"
        Me.chkDesabilitado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkDesabilitado.Properties.Appearance.Options.UseFont = True
        Me.chkDesabilitado.Properties.Caption = "Desabilitado"
        Me.chkDesabilitado.Size = New System.Drawing.Size(92, 19)
        Me.chkDesabilitado.TabIndex = 4
        '
        'lblEstadoEntregador
        '
        Me.lblEstadoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEstadoEntregador.Location = New System.Drawing.Point(478, 104)
        Me.lblEstadoEntregador.Name = "lblEstadoEntregador"
        Me.lblEstadoEntregador.Size = New System.Drawing.Size(38, 13)
        Me.lblEstadoEntregador.TabIndex = 53
        Me.lblEstadoEntregador.Text = "Estado"
        '
        'lblNomeEntregador
        '
        Me.lblNomeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomeEntregador.Location = New System.Drawing.Point(79, 24)
        Me.lblNomeEntregador.Name = "lblNomeEntregador"
        Me.lblNomeEntregador.Size = New System.Drawing.Size(39, 13)
        Me.lblNomeEntregador.TabIndex = 24
        Me.lblNomeEntregador.Text = "Nome*"
        '
        'lblCidadeEntregador
        '
        Me.lblCidadeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCidadeEntregador.Location = New System.Drawing.Point(283, 104)
        Me.lblCidadeEntregador.Name = "lblCidadeEntregador"
        Me.lblCidadeEntregador.Size = New System.Drawing.Size(38, 13)
        Me.lblCidadeEntregador.TabIndex = 52
        Me.lblCidadeEntregador.Text = "Cidade"
        '
        'txtNomeOperador
        '
        Me.txtNomeOperador.EnterMoveNextControl = True
        Me.txtNomeOperador.Location = New System.Drawing.Point(79, 40)
        Me.txtNomeOperador.MenuManager = Me.RibbonControl1
        Me.txtNomeOperador.Name = "txtNomeOperador"
        Me.txtNomeOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeOperador.Properties.MaxLength = 100
        Me.txtNomeOperador.Size = New System.Drawing.Size(117, 20)
        Me.txtNomeOperador.TabIndex = 2
        '
        'txtBairroOperador
        '
        Me.txtBairroOperador.EditValue = ""
        Me.txtBairroOperador.EnterMoveNextControl = True
        Me.txtBairroOperador.Location = New System.Drawing.Point(2, 120)
        Me.txtBairroOperador.MenuManager = Me.RibbonControl1
        Me.txtBairroOperador.Name = "txtBairroOperador"
        Me.txtBairroOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairroOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairroOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairroOperador.Size = New System.Drawing.Size(277, 20)
        Me.txtBairroOperador.TabIndex = 10
        '
        'lblSobreNomeEntregador
        '
        Me.lblSobreNomeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSobreNomeEntregador.Location = New System.Drawing.Point(200, 24)
        Me.lblSobreNomeEntregador.Name = "lblSobreNomeEntregador"
        Me.lblSobreNomeEntregador.Size = New System.Drawing.Size(72, 13)
        Me.lblSobreNomeEntregador.TabIndex = 23
        Me.lblSobreNomeEntregador.Text = "SobreNome*"
        '
        'lblBairroEntregador
        '
        Me.lblBairroEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBairroEntregador.Location = New System.Drawing.Point(2, 104)
        Me.lblBairroEntregador.Name = "lblBairroEntregador"
        Me.lblBairroEntregador.Size = New System.Drawing.Size(34, 13)
        Me.lblBairroEntregador.TabIndex = 51
        Me.lblBairroEntregador.Text = "Bairro"
        '
        'txtSobreNomeOperador
        '
        Me.txtSobreNomeOperador.EnterMoveNextControl = True
        Me.txtSobreNomeOperador.Location = New System.Drawing.Point(200, 40)
        Me.txtSobreNomeOperador.MenuManager = Me.RibbonControl1
        Me.txtSobreNomeOperador.Name = "txtSobreNomeOperador"
        Me.txtSobreNomeOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSobreNomeOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSobreNomeOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSobreNomeOperador.Properties.MaxLength = 100
        Me.txtSobreNomeOperador.Size = New System.Drawing.Size(248, 20)
        Me.txtSobreNomeOperador.TabIndex = 3
        '
        'txtCidadeOperador
        '
        Me.txtCidadeOperador.EditValue = ""
        Me.txtCidadeOperador.EnterMoveNextControl = True
        Me.txtCidadeOperador.Location = New System.Drawing.Point(283, 120)
        Me.txtCidadeOperador.MenuManager = Me.RibbonControl1
        Me.txtCidadeOperador.Name = "txtCidadeOperador"
        Me.txtCidadeOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidadeOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidadeOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidadeOperador.Size = New System.Drawing.Size(191, 20)
        Me.txtCidadeOperador.TabIndex = 11
        '
        'lblCodigoEntregador
        '
        Me.lblCodigoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCodigoEntregador.Location = New System.Drawing.Point(2, 24)
        Me.lblCodigoEntregador.Name = "lblCodigoEntregador"
        Me.lblCodigoEntregador.Size = New System.Drawing.Size(45, 13)
        Me.lblCodigoEntregador.TabIndex = 20
        Me.lblCodigoEntregador.Text = "Código*"
        '
        'lblCEPEntregador
        '
        Me.lblCEPEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCEPEntregador.Location = New System.Drawing.Point(2, 65)
        Me.lblCEPEntregador.Name = "lblCEPEntregador"
        Me.lblCEPEntregador.Size = New System.Drawing.Size(21, 13)
        Me.lblCEPEntregador.TabIndex = 47
        Me.lblCEPEntregador.Text = "Cep"
        '
        'txtCodigoOperador
        '
        Me.txtCodigoOperador.EditValue = ""
        Me.txtCodigoOperador.EnterMoveNextControl = True
        Me.txtCodigoOperador.Location = New System.Drawing.Point(2, 39)
        Me.txtCodigoOperador.MenuManager = Me.RibbonControl1
        Me.txtCodigoOperador.Name = "txtCodigoOperador"
        Me.txtCodigoOperador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoOperador.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoOperador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoOperador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoOperador.Properties.MaxLength = 7
        Me.txtCodigoOperador.Size = New System.Drawing.Size(73, 20)
        Me.txtCodigoOperador.TabIndex = 1
        '
        'txtCEPOperador
        '
        Me.txtCEPOperador.EditValue = ""
        Me.txtCEPOperador.EnterMoveNextControl = True
        Me.txtCEPOperador.Location = New System.Drawing.Point(2, 81)
        Me.txtCEPOperador.MenuManager = Me.RibbonControl1
        Me.txtCEPOperador.Name = "txtCEPOperador"
        Me.txtCEPOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCEPOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCEPOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCEPOperador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEPOperador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEPOperador.Properties.MaxLength = 8
        Me.txtCEPOperador.Size = New System.Drawing.Size(70, 20)
        Me.txtCEPOperador.TabIndex = 6
        '
        'txtEnderecoOperador
        '
        Me.txtEnderecoOperador.EditValue = ""
        Me.txtEnderecoOperador.EnterMoveNextControl = True
        Me.txtEnderecoOperador.Location = New System.Drawing.Point(76, 81)
        Me.txtEnderecoOperador.MenuManager = Me.RibbonControl1
        Me.txtEnderecoOperador.Name = "txtEnderecoOperador"
        Me.txtEnderecoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEnderecoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnderecoOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEnderecoOperador.Properties.MaxLength = 100
        Me.txtEnderecoOperador.Size = New System.Drawing.Size(198, 20)
        Me.txtEnderecoOperador.TabIndex = 7
        '
        'lblEnderecoEntregador
        '
        Me.lblEnderecoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEnderecoEntregador.Location = New System.Drawing.Point(76, 65)
        Me.lblEnderecoEntregador.Name = "lblEnderecoEntregador"
        Me.lblEnderecoEntregador.Size = New System.Drawing.Size(52, 13)
        Me.lblEnderecoEntregador.TabIndex = 46
        Me.lblEnderecoEntregador.Text = "Endereço"
        '
        'lblNumeroEntregador
        '
        Me.lblNumeroEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroEntregador.Location = New System.Drawing.Point(278, 65)
        Me.lblNumeroEntregador.Name = "lblNumeroEntregador"
        Me.lblNumeroEntregador.Size = New System.Drawing.Size(13, 13)
        Me.lblNumeroEntregador.TabIndex = 44
        Me.lblNumeroEntregador.Text = "Nº"
        '
        'txtNumeroOperador
        '
        Me.txtNumeroOperador.EditValue = ""
        Me.txtNumeroOperador.EnterMoveNextControl = True
        Me.txtNumeroOperador.Location = New System.Drawing.Point(278, 81)
        Me.txtNumeroOperador.MenuManager = Me.RibbonControl1
        Me.txtNumeroOperador.Name = "txtNumeroOperador"
        Me.txtNumeroOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumeroOperador.Properties.DisplayFormat.FormatString = "999999"
        Me.txtNumeroOperador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumeroOperador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumeroOperador.Properties.MaxLength = 6
        Me.txtNumeroOperador.Size = New System.Drawing.Size(41, 20)
        Me.txtNumeroOperador.TabIndex = 8
        '
        'txtComplementoOperador
        '
        Me.txtComplementoOperador.EditValue = ""
        Me.txtComplementoOperador.EnterMoveNextControl = True
        Me.txtComplementoOperador.Location = New System.Drawing.Point(323, 81)
        Me.txtComplementoOperador.MenuManager = Me.RibbonControl1
        Me.txtComplementoOperador.Name = "txtComplementoOperador"
        Me.txtComplementoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplementoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplementoOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplementoOperador.Properties.MaxLength = 100
        Me.txtComplementoOperador.Size = New System.Drawing.Size(222, 20)
        Me.txtComplementoOperador.TabIndex = 9
        '
        'lblComplementoEntregador
        '
        Me.lblComplementoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblComplementoEntregador.Location = New System.Drawing.Point(323, 65)
        Me.lblComplementoEntregador.Name = "lblComplementoEntregador"
        Me.lblComplementoEntregador.Size = New System.Drawing.Size(79, 13)
        Me.lblComplementoEntregador.TabIndex = 45
        Me.lblComplementoEntregador.Text = "Complemento"
        '
        'Aba_Outros
        '
        Me.Aba_Outros.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Outros.Appearance.Header.Options.UseFont = True
        Me.Aba_Outros.Controls.Add(Me.GroupControl9)
        Me.Aba_Outros.Controls.Add(Me.GroupControl8)
        Me.Aba_Outros.Controls.Add(Me.GroupControl7)
        Me.Aba_Outros.Controls.Add(Me.GroupControl3)
        Me.Aba_Outros.Image = CType(resources.GetObject("Aba_Outros.Image"), System.Drawing.Image)
        Me.Aba_Outros.Name = "Aba_Outros"
        Me.Aba_Outros.Size = New System.Drawing.Size(557, 563)
        Me.Aba_Outros.Text = "Outros"
        '
        'GroupControl9
        '
        Me.GroupControl9.CaptionImage = CType(resources.GetObject("GroupControl9.CaptionImage"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.dtpDemissao)
        Me.GroupControl9.Controls.Add(Me.LabelControl5)
        Me.GroupControl9.Controls.Add(Me.LabelControl3)
        Me.GroupControl9.Controls.Add(Me.lblDtNascimento)
        Me.GroupControl9.Controls.Add(Me.dtpAdmissao)
        Me.GroupControl9.Controls.Add(Me.dtpDataNascimento)
        Me.GroupControl9.Location = New System.Drawing.Point(3, 222)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(549, 255)
        Me.GroupControl9.TabIndex = 48
        Me.GroupControl9.Text = "Mala Direta"
        '
        'dtpDemissao
        '
        Me.dtpDemissao.EditValue = Nothing
        Me.dtpDemissao.Location = New System.Drawing.Point(258, 40)
        Me.dtpDemissao.Name = "dtpDemissao"
        Me.dtpDemissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDemissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDemissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDemissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDemissao.Size = New System.Drawing.Size(100, 20)
        Me.dtpDemissao.TabIndex = 51
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(260, 24)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl5.TabIndex = 19
        Me.LabelControl5.Text = "Data Demissão"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(139, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Data de Admissão"
        '
        'lblDtNascimento
        '
        Me.lblDtNascimento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDtNascimento.Location = New System.Drawing.Point(2, 24)
        Me.lblDtNascimento.Name = "lblDtNascimento"
        Me.lblDtNascimento.Size = New System.Drawing.Size(113, 13)
        Me.lblDtNascimento.TabIndex = 16
        Me.lblDtNascimento.Text = "Data de Nascimento"
        '
        'dtpAdmissao
        '
        Me.dtpAdmissao.EditValue = Nothing
        Me.dtpAdmissao.EnterMoveNextControl = True
        Me.dtpAdmissao.Location = New System.Drawing.Point(137, 40)
        Me.dtpAdmissao.Name = "dtpAdmissao"
        Me.dtpAdmissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpAdmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpAdmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAdmissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAdmissao.Size = New System.Drawing.Size(117, 20)
        Me.dtpAdmissao.TabIndex = 50
        '
        'dtpDataNascimento
        '
        Me.dtpDataNascimento.EditValue = Nothing
        Me.dtpDataNascimento.EnterMoveNextControl = True
        Me.dtpDataNascimento.Location = New System.Drawing.Point(2, 40)
        Me.dtpDataNascimento.Name = "dtpDataNascimento"
        Me.dtpDataNascimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataNascimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataNascimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataNascimento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataNascimento.Size = New System.Drawing.Size(130, 20)
        Me.dtpDataNascimento.TabIndex = 49
        '
        'GroupControl8
        '
        Me.GroupControl8.CaptionImage = CType(resources.GetObject("GroupControl8.CaptionImage"), System.Drawing.Image)
        Me.GroupControl8.Controls.Add(Me.btnAdicionaCargoOperador)
        Me.GroupControl8.Controls.Add(Me.LabelControl2)
        Me.GroupControl8.Controls.Add(Me.LabelControl1)
        Me.GroupControl8.Controls.Add(Me.txtSalarioProlaboreOperador)
        Me.GroupControl8.Controls.Add(Me.cboCargoOperador)
        Me.GroupControl8.Location = New System.Drawing.Point(3, 149)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(549, 70)
        Me.GroupControl8.TabIndex = 45
        Me.GroupControl8.Text = "Cargo Salário"
        '
        'btnAdicionaCargoOperador
        '
        Me.btnAdicionaCargoOperador.Image = CType(resources.GetObject("btnAdicionaCargoOperador.Image"), System.Drawing.Image)
        Me.btnAdicionaCargoOperador.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaCargoOperador.Location = New System.Drawing.Point(383, 41)
        Me.btnAdicionaCargoOperador.Name = "btnAdicionaCargoOperador"
        Me.btnAdicionaCargoOperador.Size = New System.Drawing.Size(34, 22)
        Me.btnAdicionaCargoOperador.TabIndex = 72
        Me.btnAdicionaCargoOperador.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Location = New System.Drawing.Point(426, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Salário/ Prolabore"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(2, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Cargo"
        '
        'txtSalarioProlaboreOperador
        '
        Me.txtSalarioProlaboreOperador.EditValue = ""
        Me.txtSalarioProlaboreOperador.EnterMoveNextControl = True
        Me.txtSalarioProlaboreOperador.Location = New System.Drawing.Point(421, 43)
        Me.txtSalarioProlaboreOperador.MenuManager = Me.RibbonControl1
        Me.txtSalarioProlaboreOperador.Name = "txtSalarioProlaboreOperador"
        Me.txtSalarioProlaboreOperador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalarioProlaboreOperador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSalarioProlaboreOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalarioProlaboreOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSalarioProlaboreOperador.Properties.MaxLength = 10
        Me.txtSalarioProlaboreOperador.Size = New System.Drawing.Size(121, 20)
        Me.txtSalarioProlaboreOperador.TabIndex = 47
        '
        'cboCargoOperador
        '
        Me.cboCargoOperador.EnterMoveNextControl = True
        Me.cboCargoOperador.Location = New System.Drawing.Point(2, 43)
        Me.cboCargoOperador.MenuManager = Me.RibbonControl1
        Me.cboCargoOperador.Name = "cboCargoOperador"
        Me.cboCargoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCargoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCargoOperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCargoOperador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboCargoOperador.Size = New System.Drawing.Size(377, 20)
        Me.cboCargoOperador.TabIndex = 46
        '
        'GroupControl7
        '
        Me.GroupControl7.CaptionImage = CType(resources.GetObject("GroupControl7.CaptionImage"), System.Drawing.Image)
        Me.GroupControl7.Controls.Add(Me.lblCarteiraProfissionalOperadores)
        Me.GroupControl7.Controls.Add(Me.txtCarteiraProfissionalOperadores)
        Me.GroupControl7.Controls.Add(Me.lblCNHOperadores)
        Me.GroupControl7.Controls.Add(Me.txtCNHOperadores)
        Me.GroupControl7.Controls.Add(Me.lblCPFOperadores)
        Me.GroupControl7.Controls.Add(Me.txtCPFOperadores)
        Me.GroupControl7.Controls.Add(Me.lblRgOperadores)
        Me.GroupControl7.Controls.Add(Me.txtRGOperadores)
        Me.GroupControl7.Location = New System.Drawing.Point(3, 77)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(549, 70)
        Me.GroupControl7.TabIndex = 40
        Me.GroupControl7.Text = "Documentos"
        '
        'lblCarteiraProfissionalOperadores
        '
        Me.lblCarteiraProfissionalOperadores.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCarteiraProfissionalOperadores.Location = New System.Drawing.Point(343, 27)
        Me.lblCarteiraProfissionalOperadores.Name = "lblCarteiraProfissionalOperadores"
        Me.lblCarteiraProfissionalOperadores.Size = New System.Drawing.Size(114, 13)
        Me.lblCarteiraProfissionalOperadores.TabIndex = 25
        Me.lblCarteiraProfissionalOperadores.Text = "Carteira Profissional"
        '
        'txtCarteiraProfissionalOperadores
        '
        Me.txtCarteiraProfissionalOperadores.EnterMoveNextControl = True
        Me.txtCarteiraProfissionalOperadores.Location = New System.Drawing.Point(343, 40)
        Me.txtCarteiraProfissionalOperadores.MenuManager = Me.RibbonControl1
        Me.txtCarteiraProfissionalOperadores.Name = "txtCarteiraProfissionalOperadores"
        Me.txtCarteiraProfissionalOperadores.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCarteiraProfissionalOperadores.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCarteiraProfissionalOperadores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCarteiraProfissionalOperadores.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCarteiraProfissionalOperadores.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCarteiraProfissionalOperadores.Properties.MaxLength = 14
        Me.txtCarteiraProfissionalOperadores.Size = New System.Drawing.Size(199, 20)
        Me.txtCarteiraProfissionalOperadores.TabIndex = 44
        '
        'lblCNHOperadores
        '
        Me.lblCNHOperadores.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCNHOperadores.Location = New System.Drawing.Point(209, 27)
        Me.lblCNHOperadores.Name = "lblCNHOperadores"
        Me.lblCNHOperadores.Size = New System.Drawing.Size(22, 13)
        Me.lblCNHOperadores.TabIndex = 23
        Me.lblCNHOperadores.Text = "CNH"
        '
        'txtCNHOperadores
        '
        Me.txtCNHOperadores.EnterMoveNextControl = True
        Me.txtCNHOperadores.Location = New System.Drawing.Point(209, 40)
        Me.txtCNHOperadores.MenuManager = Me.RibbonControl1
        Me.txtCNHOperadores.Name = "txtCNHOperadores"
        Me.txtCNHOperadores.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCNHOperadores.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCNHOperadores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCNHOperadores.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCNHOperadores.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCNHOperadores.Properties.MaxLength = 14
        Me.txtCNHOperadores.Size = New System.Drawing.Size(130, 20)
        Me.txtCNHOperadores.TabIndex = 43
        '
        'lblCPFOperadores
        '
        Me.lblCPFOperadores.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCPFOperadores.Location = New System.Drawing.Point(2, 27)
        Me.lblCPFOperadores.Name = "lblCPFOperadores"
        Me.lblCPFOperadores.Size = New System.Drawing.Size(20, 13)
        Me.lblCPFOperadores.TabIndex = 22
        Me.lblCPFOperadores.Text = "CPF"
        '
        'txtCPFOperadores
        '
        Me.txtCPFOperadores.EditValue = ""
        Me.txtCPFOperadores.EnterMoveNextControl = True
        Me.txtCPFOperadores.Location = New System.Drawing.Point(2, 40)
        Me.txtCPFOperadores.MenuManager = Me.RibbonControl1
        Me.txtCPFOperadores.Name = "txtCPFOperadores"
        Me.txtCPFOperadores.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCPFOperadores.Properties.Appearance.Options.UseFont = True
        Me.txtCPFOperadores.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCPFOperadores.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCPFOperadores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCPFOperadores.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCPFOperadores.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCPFOperadores.Properties.MaxLength = 14
        Me.txtCPFOperadores.Size = New System.Drawing.Size(99, 20)
        Me.txtCPFOperadores.TabIndex = 41
        '
        'lblRgOperadores
        '
        Me.lblRgOperadores.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRgOperadores.Location = New System.Drawing.Point(105, 27)
        Me.lblRgOperadores.Name = "lblRgOperadores"
        Me.lblRgOperadores.Size = New System.Drawing.Size(15, 13)
        Me.lblRgOperadores.TabIndex = 21
        Me.lblRgOperadores.Text = "Rg"
        '
        'txtRGOperadores
        '
        Me.txtRGOperadores.EnterMoveNextControl = True
        Me.txtRGOperadores.Location = New System.Drawing.Point(105, 40)
        Me.txtRGOperadores.MenuManager = Me.RibbonControl1
        Me.txtRGOperadores.Name = "txtRGOperadores"
        Me.txtRGOperadores.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRGOperadores.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRGOperadores.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRGOperadores.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRGOperadores.Properties.MaxLength = 12
        Me.txtRGOperadores.Size = New System.Drawing.Size(100, 20)
        Me.txtRGOperadores.TabIndex = 42
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImage = CType(resources.GetObject("GroupControl3.CaptionImage"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.btnLimpaPlano)
        Me.GroupControl3.Controls.Add(Me.lblPlano4)
        Me.GroupControl3.Controls.Add(Me.lblPlano1)
        Me.GroupControl3.Controls.Add(Me.lblPlano2)
        Me.GroupControl3.Controls.Add(Me.lblPlano3)
        Me.GroupControl3.Controls.Add(Me.txtPlano4)
        Me.GroupControl3.Controls.Add(Me.txtPlano3)
        Me.GroupControl3.Controls.Add(Me.txtPlano2)
        Me.GroupControl3.Controls.Add(Me.txtPlano1)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(549, 72)
        Me.GroupControl3.TabIndex = 34
        Me.GroupControl3.Text = "Financeiro"
        '
        'btnLimpaPlano
        '
        Me.btnLimpaPlano.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlano.Appearance.Options.UseFont = True
        Me.btnLimpaPlano.Image = CType(resources.GetObject("btnLimpaPlano.Image"), System.Drawing.Image)
        Me.btnLimpaPlano.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLimpaPlano.Location = New System.Drawing.Point(509, 43)
        Me.btnLimpaPlano.Name = "btnLimpaPlano"
        Me.btnLimpaPlano.Size = New System.Drawing.Size(34, 23)
        Me.btnLimpaPlano.TabIndex = 39
        Me.btnLimpaPlano.TabStop = False
        Me.btnLimpaPlano.ToolTip = "Limpa Planos"
        '
        'lblPlano4
        '
        Me.lblPlano4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano4.Location = New System.Drawing.Point(383, 27)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano4.TabIndex = 64
        Me.lblPlano4.Text = "Plano 4"
        '
        'lblPlano1
        '
        Me.lblPlano1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano1.Location = New System.Drawing.Point(2, 27)
        Me.lblPlano1.Name = "lblPlano1"
        Me.lblPlano1.Size = New System.Drawing.Size(121, 13)
        Me.lblPlano1.TabIndex = 63
        Me.lblPlano1.Text = "Plano 1 (F2-Consulta)"
        '
        'lblPlano2
        '
        Me.lblPlano2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano2.Location = New System.Drawing.Point(131, 27)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano2.TabIndex = 62
        Me.lblPlano2.Text = "Plano 2"
        '
        'lblPlano3
        '
        Me.lblPlano3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPlano3.Location = New System.Drawing.Point(258, 27)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Size = New System.Drawing.Size(41, 13)
        Me.lblPlano3.TabIndex = 61
        Me.lblPlano3.Text = "Plano 3"
        '
        'txtPlano4
        '
        Me.txtPlano4.EnterMoveNextControl = True
        Me.txtPlano4.Location = New System.Drawing.Point(383, 46)
        Me.txtPlano4.MenuManager = Me.RibbonControl1
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4.Properties.ReadOnly = True
        Me.txtPlano4.Size = New System.Drawing.Size(122, 20)
        Me.txtPlano4.TabIndex = 38
        Me.txtPlano4.TabStop = False
        '
        'txtPlano3
        '
        Me.txtPlano3.EnterMoveNextControl = True
        Me.txtPlano3.Location = New System.Drawing.Point(257, 46)
        Me.txtPlano3.MenuManager = Me.RibbonControl1
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3.Properties.ReadOnly = True
        Me.txtPlano3.Size = New System.Drawing.Size(122, 20)
        Me.txtPlano3.TabIndex = 37
        Me.txtPlano3.TabStop = False
        '
        'txtPlano2
        '
        Me.txtPlano2.EnterMoveNextControl = True
        Me.txtPlano2.Location = New System.Drawing.Point(131, 46)
        Me.txtPlano2.MenuManager = Me.RibbonControl1
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2.Properties.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(122, 20)
        Me.txtPlano2.TabIndex = 36
        Me.txtPlano2.TabStop = False
        '
        'txtPlano1
        '
        Me.txtPlano1.EnterMoveNextControl = True
        Me.txtPlano1.Location = New System.Drawing.Point(2, 46)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Properties.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano1.TabIndex = 35
        '
        'Aba_Contatos
        '
        Me.Aba_Contatos.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Contatos.Appearance.Header.Options.UseFont = True
        Me.Aba_Contatos.Controls.Add(Me.GroupControl6)
        Me.Aba_Contatos.Image = CType(resources.GetObject("Aba_Contatos.Image"), System.Drawing.Image)
        Me.Aba_Contatos.Name = "Aba_Contatos"
        Me.Aba_Contatos.Size = New System.Drawing.Size(557, 563)
        Me.Aba_Contatos.Text = "Contatos"
        '
        'GroupControl6
        '
        Me.GroupControl6.CaptionImage = CType(resources.GetObject("GroupControl6.CaptionImage"), System.Drawing.Image)
        Me.GroupControl6.Controls.Add(Me.btnAdicionaCargoEmpresa)
        Me.GroupControl6.Controls.Add(Me.txtNomeContato)
        Me.GroupControl6.Controls.Add(Me.lblNome)
        Me.GroupControl6.Controls.Add(Me.lblRamal)
        Me.GroupControl6.Controls.Add(Me.txtRamalContato)
        Me.GroupControl6.Controls.Add(Me.txtIdContato)
        Me.GroupControl6.Controls.Add(Me.chkRequerAutenticacao)
        Me.GroupControl6.Controls.Add(Me.cboConexao)
        Me.GroupControl6.Controls.Add(Me.lblConexao)
        Me.GroupControl6.Controls.Add(Me.LabelControl8)
        Me.GroupControl6.Controls.Add(Me.LabelControl6)
        Me.GroupControl6.Controls.Add(Me.lblSmtp)
        Me.GroupControl6.Controls.Add(Me.txtSmtp)
        Me.GroupControl6.Controls.Add(Me.txtPorta)
        Me.GroupControl6.Controls.Add(Me.txtSenha)
        Me.GroupControl6.Controls.Add(Me.txtRedeSocialContato)
        Me.GroupControl6.Controls.Add(Me.lblRedeSocial)
        Me.GroupControl6.Controls.Add(Me.cboTipoContato)
        Me.GroupControl6.Controls.Add(Me.btnAdicionarContato)
        Me.GroupControl6.Controls.Add(Me.grdControlContatosOperadores)
        Me.GroupControl6.Controls.Add(Me.lblDDContatoEntregador)
        Me.GroupControl6.Controls.Add(Me.txtDDContatoOperador)
        Me.GroupControl6.Controls.Add(Me.txtEmailOperador)
        Me.GroupControl6.Controls.Add(Me.lblTipoContatoEntregador)
        Me.GroupControl6.Controls.Add(Me.lblTelefoneContatoEntregador)
        Me.GroupControl6.Controls.Add(Me.lblEmailContatoEntregador)
        Me.GroupControl6.Controls.Add(Me.txtTelefoneOperador)
        Me.GroupControl6.Location = New System.Drawing.Point(3, 4)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(549, 472)
        Me.GroupControl6.TabIndex = 20
        Me.GroupControl6.Text = "Contato"
        '
        'btnAdicionaCargoEmpresa
        '
        Me.btnAdicionaCargoEmpresa.Image = CType(resources.GetObject("btnAdicionaCargoEmpresa.Image"), System.Drawing.Image)
        Me.btnAdicionaCargoEmpresa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaCargoEmpresa.Location = New System.Drawing.Point(352, 35)
        Me.btnAdicionaCargoEmpresa.Name = "btnAdicionaCargoEmpresa"
        Me.btnAdicionaCargoEmpresa.Size = New System.Drawing.Size(34, 22)
        Me.btnAdicionaCargoEmpresa.TabIndex = 71
        '
        'txtNomeContato
        '
        Me.txtNomeContato.EnterMoveNextControl = True
        Me.txtNomeContato.Location = New System.Drawing.Point(2, 36)
        Me.txtNomeContato.MenuManager = Me.RibbonControl1
        Me.txtNomeContato.Name = "txtNomeContato"
        Me.txtNomeContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContato.Size = New System.Drawing.Size(228, 20)
        Me.txtNomeContato.TabIndex = 21
        '
        'lblNome
        '
        Me.lblNome.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(2, 23)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(32, 13)
        Me.lblNome.TabIndex = 70
        Me.lblNome.Text = "Nome"
        '
        'lblRamal
        '
        Me.lblRamal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamal.Location = New System.Drawing.Point(495, 23)
        Me.lblRamal.Name = "lblRamal"
        Me.lblRamal.Size = New System.Drawing.Size(36, 13)
        Me.lblRamal.TabIndex = 69
        Me.lblRamal.Text = "Ramal"
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EditValue = ""
        Me.txtRamalContato.EnterMoveNextControl = True
        Me.txtRamalContato.Location = New System.Drawing.Point(495, 36)
        Me.txtRamalContato.MenuManager = Me.RibbonControl1
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamalContato.Properties.Appearance.Options.UseFont = True
        Me.txtRamalContato.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRamalContato.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.MaxLength = 6
        Me.txtRamalContato.Size = New System.Drawing.Size(49, 20)
        Me.txtRamalContato.TabIndex = 25
        '
        'txtIdContato
        '
        Me.txtIdContato.Location = New System.Drawing.Point(50, 20)
        Me.txtIdContato.MenuManager = Me.RibbonControl1
        Me.txtIdContato.Name = "txtIdContato"
        Me.txtIdContato.Size = New System.Drawing.Size(55, 20)
        Me.txtIdContato.TabIndex = 67
        Me.txtIdContato.Visible = False
        '
        'chkRequerAutenticacao
        '
        Me.chkRequerAutenticacao.EnterMoveNextControl = True
        Me.chkRequerAutenticacao.Location = New System.Drawing.Point(314, 112)
        Me.chkRequerAutenticacao.MenuManager = Me.RibbonControl1
        Me.chkRequerAutenticacao.Name = "chkRequerAutenticacao"
        Me.chkRequerAutenticacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkRequerAutenticacao.Properties.Appearance.Options.UseFont = True
        Me.chkRequerAutenticacao.Properties.Caption = "Requer Autenticação"
        Me.chkRequerAutenticacao.Size = New System.Drawing.Size(149, 19)
        Me.chkRequerAutenticacao.TabIndex = 30
        '
        'cboConexao
        '
        Me.cboConexao.EditValue = ""
        Me.cboConexao.EnterMoveNextControl = True
        Me.cboConexao.Location = New System.Drawing.Point(419, 10)
        Me.cboConexao.MenuManager = Me.RibbonControl1
        Me.cboConexao.Name = "cboConexao"
        Me.cboConexao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboConexao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboConexao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboConexao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboConexao.Size = New System.Drawing.Size(90, 20)
        Me.cboConexao.TabIndex = 22
        Me.cboConexao.Visible = False
        '
        'lblConexao
        '
        Me.lblConexao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblConexao.Location = New System.Drawing.Point(419, -3)
        Me.lblConexao.Name = "lblConexao"
        Me.lblConexao.Size = New System.Drawing.Size(49, 13)
        Me.lblConexao.TabIndex = 58
        Me.lblConexao.Text = "Conexao"
        Me.lblConexao.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Location = New System.Drawing.Point(467, 99)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl8.TabIndex = 66
        Me.LabelControl8.Text = "Porta"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Location = New System.Drawing.Point(215, 99)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl6.TabIndex = 64
        Me.LabelControl6.Text = "Senha"
        '
        'lblSmtp
        '
        Me.lblSmtp.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSmtp.Location = New System.Drawing.Point(2, 99)
        Me.lblSmtp.Name = "lblSmtp"
        Me.lblSmtp.Size = New System.Drawing.Size(30, 13)
        Me.lblSmtp.TabIndex = 63
        Me.lblSmtp.Text = "Smtp"
        '
        'txtSmtp
        '
        Me.txtSmtp.EditValue = ""
        Me.txtSmtp.EnterMoveNextControl = True
        Me.txtSmtp.Location = New System.Drawing.Point(2, 112)
        Me.txtSmtp.MenuManager = Me.RibbonControl1
        Me.txtSmtp.Name = "txtSmtp"
        Me.txtSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSmtp.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSmtp.Properties.MaxLength = 100
        Me.txtSmtp.Size = New System.Drawing.Size(209, 20)
        Me.txtSmtp.TabIndex = 28
        '
        'txtPorta
        '
        Me.txtPorta.EditValue = ""
        Me.txtPorta.EnterMoveNextControl = True
        Me.txtPorta.Location = New System.Drawing.Point(467, 112)
        Me.txtPorta.MenuManager = Me.RibbonControl1
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPorta.Properties.MaxLength = 5
        Me.txtPorta.Size = New System.Drawing.Size(34, 20)
        Me.txtPorta.TabIndex = 31
        '
        'txtSenha
        '
        Me.txtSenha.EditValue = ""
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(215, 112)
        Me.txtSenha.MenuManager = Me.RibbonControl1
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenha.Properties.MaxLength = 100
        Me.txtSenha.Properties.UseSystemPasswordChar = True
        Me.txtSenha.Size = New System.Drawing.Size(95, 20)
        Me.txtSenha.TabIndex = 29
        '
        'txtRedeSocialContato
        '
        Me.txtRedeSocialContato.EditValue = ""
        Me.txtRedeSocialContato.EnterMoveNextControl = True
        Me.txtRedeSocialContato.Location = New System.Drawing.Point(295, 73)
        Me.txtRedeSocialContato.MenuManager = Me.RibbonControl1
        Me.txtRedeSocialContato.Name = "txtRedeSocialContato"
        Me.txtRedeSocialContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocialContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocialContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocialContato.Properties.MaxLength = 100
        Me.txtRedeSocialContato.Size = New System.Drawing.Size(249, 20)
        Me.txtRedeSocialContato.TabIndex = 27
        '
        'lblRedeSocial
        '
        Me.lblRedeSocial.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRedeSocial.Location = New System.Drawing.Point(295, 60)
        Me.lblRedeSocial.Name = "lblRedeSocial"
        Me.lblRedeSocial.Size = New System.Drawing.Size(65, 13)
        Me.lblRedeSocial.TabIndex = 56
        Me.lblRedeSocial.Text = "Rede Social"
        '
        'cboTipoContato
        '
        Me.cboTipoContato.EditValue = ""
        Me.cboTipoContato.EnterMoveNextControl = True
        Me.cboTipoContato.Location = New System.Drawing.Point(234, 37)
        Me.cboTipoContato.MenuManager = Me.RibbonControl1
        Me.cboTipoContato.Name = "cboTipoContato"
        Me.cboTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoContato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoContato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTipoContato.Size = New System.Drawing.Size(114, 20)
        Me.cboTipoContato.TabIndex = 22
        '
        'btnAdicionarContato
        '
        Me.btnAdicionarContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarContato.Appearance.Options.UseFont = True
        Me.btnAdicionarContato.Image = CType(resources.GetObject("btnAdicionarContato.Image"), System.Drawing.Image)
        Me.btnAdicionarContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionarContato.Location = New System.Drawing.Point(505, 109)
        Me.btnAdicionarContato.Name = "btnAdicionarContato"
        Me.btnAdicionarContato.Size = New System.Drawing.Size(34, 23)
        Me.btnAdicionarContato.TabIndex = 32
        '
        'grdControlContatosOperadores
        '
        Me.grdControlContatosOperadores.Location = New System.Drawing.Point(6, 138)
        Me.grdControlContatosOperadores.MainView = Me.grdViewContatosOperadores
        Me.grdControlContatosOperadores.MenuManager = Me.RibbonControl1
        Me.grdControlContatosOperadores.Name = "grdControlContatosOperadores"
        Me.grdControlContatosOperadores.Size = New System.Drawing.Size(538, 329)
        Me.grdControlContatosOperadores.TabIndex = 33
        Me.grdControlContatosOperadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatosOperadores})
        '
        'grdViewContatosOperadores
        '
        Me.grdViewContatosOperadores.GridControl = Me.grdControlContatosOperadores
        Me.grdViewContatosOperadores.Name = "grdViewContatosOperadores"
        Me.grdViewContatosOperadores.OptionsView.ShowGroupPanel = False
        '
        'lblDDContatoEntregador
        '
        Me.lblDDContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDDContatoEntregador.Location = New System.Drawing.Point(392, 23)
        Me.lblDDContatoEntregador.Name = "lblDDContatoEntregador"
        Me.lblDDContatoEntregador.Size = New System.Drawing.Size(24, 13)
        Me.lblDDContatoEntregador.TabIndex = 55
        Me.lblDDContatoEntregador.Text = "DDD"
        '
        'txtDDContatoOperador
        '
        Me.txtDDContatoOperador.EditValue = ""
        Me.txtDDContatoOperador.EnterMoveNextControl = True
        Me.txtDDContatoOperador.Location = New System.Drawing.Point(390, 36)
        Me.txtDDContatoOperador.MenuManager = Me.RibbonControl1
        Me.txtDDContatoOperador.Name = "txtDDContatoOperador"
        Me.txtDDContatoOperador.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDContatoOperador.Properties.Appearance.Options.UseFont = True
        Me.txtDDContatoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDContatoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDContatoOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDContatoOperador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDDContatoOperador.Properties.MaxLength = 3
        Me.txtDDContatoOperador.Size = New System.Drawing.Size(25, 20)
        Me.txtDDContatoOperador.TabIndex = 23
        '
        'txtEmailOperador
        '
        Me.txtEmailOperador.EditValue = ""
        Me.txtEmailOperador.EnterMoveNextControl = True
        Me.txtEmailOperador.Location = New System.Drawing.Point(2, 73)
        Me.txtEmailOperador.MenuManager = Me.RibbonControl1
        Me.txtEmailOperador.Name = "txtEmailOperador"
        Me.txtEmailOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmailOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmailOperador.Properties.MaxLength = 100
        Me.txtEmailOperador.Size = New System.Drawing.Size(288, 20)
        Me.txtEmailOperador.TabIndex = 26
        '
        'lblTipoContatoEntregador
        '
        Me.lblTipoContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTipoContatoEntregador.Location = New System.Drawing.Point(234, 24)
        Me.lblTipoContatoEntregador.Name = "lblTipoContatoEntregador"
        Me.lblTipoContatoEntregador.Size = New System.Drawing.Size(85, 13)
        Me.lblTipoContatoEntregador.TabIndex = 54
        Me.lblTipoContatoEntregador.Text = "Cargo Empresa"
        '
        'lblTelefoneContatoEntregador
        '
        Me.lblTelefoneContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelefoneContatoEntregador.Location = New System.Drawing.Point(419, 23)
        Me.lblTelefoneContatoEntregador.Name = "lblTelefoneContatoEntregador"
        Me.lblTelefoneContatoEntregador.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefoneContatoEntregador.TabIndex = 53
        Me.lblTelefoneContatoEntregador.Text = "Telefone"
        '
        'lblEmailContatoEntregador
        '
        Me.lblEmailContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEmailContatoEntregador.Location = New System.Drawing.Point(2, 59)
        Me.lblEmailContatoEntregador.Name = "lblEmailContatoEntregador"
        Me.lblEmailContatoEntregador.Size = New System.Drawing.Size(30, 13)
        Me.lblEmailContatoEntregador.TabIndex = 52
        Me.lblEmailContatoEntregador.Text = "Email"
        '
        'txtTelefoneOperador
        '
        Me.txtTelefoneOperador.EditValue = ""
        Me.txtTelefoneOperador.EnterMoveNextControl = True
        Me.txtTelefoneOperador.Location = New System.Drawing.Point(419, 36)
        Me.txtTelefoneOperador.MenuManager = Me.RibbonControl1
        Me.txtTelefoneOperador.Name = "txtTelefoneOperador"
        Me.txtTelefoneOperador.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneOperador.Properties.Appearance.Options.UseFont = True
        Me.txtTelefoneOperador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTelefoneOperador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTelefoneOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefoneOperador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTelefoneOperador.Properties.MaxLength = 9
        Me.txtTelefoneOperador.Size = New System.Drawing.Size(71, 20)
        Me.txtTelefoneOperador.TabIndex = 24
        '
        'grdControlOperadores
        '
        Me.grdControlOperadores.Location = New System.Drawing.Point(565, 75)
        Me.grdControlOperadores.MainView = Me.grdViewOperadores
        Me.grdControlOperadores.MenuManager = Me.RibbonControl1
        Me.grdControlOperadores.Name = "grdControlOperadores"
        Me.grdControlOperadores.Size = New System.Drawing.Size(424, 517)
        Me.grdControlOperadores.TabIndex = 56
        Me.grdControlOperadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOperadores})
        '
        'grdViewOperadores
        '
        Me.grdViewOperadores.GridControl = Me.grdControlOperadores
        Me.grdViewOperadores.Name = "grdViewOperadores"
        Me.grdViewOperadores.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'btnPesquisaOperador
        '
        Me.btnPesquisaOperador.Image = CType(resources.GetObject("btnPesquisaOperador.Image"), System.Drawing.Image)
        Me.btnPesquisaOperador.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPesquisaOperador.Location = New System.Drawing.Point(954, 46)
        Me.btnPesquisaOperador.Name = "btnPesquisaOperador"
        Me.btnPesquisaOperador.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaOperador.StyleController = Me.layoutControlCadastroOperadores
        Me.btnPesquisaOperador.TabIndex = 55
        '
        'layoutControlCadastroOperadores
        '
        Me.layoutControlCadastroOperadores.AllowCustomizationMenu = False
        Me.layoutControlCadastroOperadores.Controls.Add(Me.btnPesquisaOperador)
        Me.layoutControlCadastroOperadores.Controls.Add(Me.txtPalavraPesquisaOperador)
        Me.layoutControlCadastroOperadores.Controls.Add(Me.cboOpcaoPesquisaOperador)
        Me.layoutControlCadastroOperadores.Controls.Add(Me.Tab_Operadores)
        Me.layoutControlCadastroOperadores.Controls.Add(Me.grdControlOperadores)
        Me.layoutControlCadastroOperadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlCadastroOperadores.Location = New System.Drawing.Point(0, 115)
        Me.layoutControlCadastroOperadores.Name = "layoutControlCadastroOperadores"
        Me.layoutControlCadastroOperadores.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 382, 250, 350)
        Me.layoutControlCadastroOperadores.OptionsFocus.EnableAutoTabOrder = False
        Me.layoutControlCadastroOperadores.Root = Me.layoutControlGroupCadastroOperadores
        Me.layoutControlCadastroOperadores.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlCadastroOperadores.TabIndex = 55
        Me.layoutControlCadastroOperadores.Text = "LayoutControl1"
        '
        'txtPalavraPesquisaOperador
        '
        Me.txtPalavraPesquisaOperador.EnterMoveNextControl = True
        Me.txtPalavraPesquisaOperador.Location = New System.Drawing.Point(662, 46)
        Me.txtPalavraPesquisaOperador.MenuManager = Me.RibbonControl1
        Me.txtPalavraPesquisaOperador.Name = "txtPalavraPesquisaOperador"
        Me.txtPalavraPesquisaOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPalavraPesquisaOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPalavraPesquisaOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPalavraPesquisaOperador.Properties.MaxLength = 100
        Me.txtPalavraPesquisaOperador.Size = New System.Drawing.Size(288, 20)
        Me.txtPalavraPesquisaOperador.StyleController = Me.layoutControlCadastroOperadores
        Me.txtPalavraPesquisaOperador.TabIndex = 54
        '
        'cboOpcaoPesquisaOperador
        '
        Me.cboOpcaoPesquisaOperador.EnterMoveNextControl = True
        Me.cboOpcaoPesquisaOperador.Location = New System.Drawing.Point(568, 46)
        Me.cboOpcaoPesquisaOperador.MenuManager = Me.RibbonControl1
        Me.cboOpcaoPesquisaOperador.Name = "cboOpcaoPesquisaOperador"
        Me.cboOpcaoPesquisaOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoPesquisaOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoPesquisaOperador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoPesquisaOperador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboOpcaoPesquisaOperador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoPesquisaOperador.Size = New System.Drawing.Size(90, 20)
        Me.cboOpcaoPesquisaOperador.StyleController = Me.layoutControlCadastroOperadores
        Me.cboOpcaoPesquisaOperador.TabIndex = 53
        '
        'layoutControlGroupCadastroOperadores
        '
        Me.layoutControlGroupCadastroOperadores.CustomizationFormText = "layoutControlGroupCadastroOperadores"
        Me.layoutControlGroupCadastroOperadores.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupCadastroOperadores.GroupBordersVisible = False
        Me.layoutControlGroupCadastroOperadores.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemTabsCadastroOperadores, Me.layoutControlItemListaOperadores, Me.layoutControlGroupPesquisa})
        Me.layoutControlGroupCadastroOperadores.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCadastroOperadores.Name = "layoutControlGroupCadastroOperadores"
        Me.layoutControlGroupCadastroOperadores.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCadastroOperadores.Size = New System.Drawing.Size(991, 594)
        Me.layoutControlGroupCadastroOperadores.Text = "layoutControlGroupCadastroOperadores"
        Me.layoutControlGroupCadastroOperadores.TextVisible = False
        '
        'layoutControlItemTabsCadastroOperadores
        '
        Me.layoutControlItemTabsCadastroOperadores.Control = Me.Tab_Operadores
        Me.layoutControlItemTabsCadastroOperadores.CustomizationFormText = "layoutControlItemTabsCadastroOperadores"
        Me.layoutControlItemTabsCadastroOperadores.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemTabsCadastroOperadores.MaxSize = New System.Drawing.Size(563, 594)
        Me.layoutControlItemTabsCadastroOperadores.MinSize = New System.Drawing.Size(563, 594)
        Me.layoutControlItemTabsCadastroOperadores.Name = "layoutControlItemTabsCadastroOperadores"
        Me.layoutControlItemTabsCadastroOperadores.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlItemTabsCadastroOperadores.Size = New System.Drawing.Size(563, 594)
        Me.layoutControlItemTabsCadastroOperadores.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTabsCadastroOperadores.Text = "layoutControlItemTabsCadastroOperadores"
        Me.layoutControlItemTabsCadastroOperadores.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTabsCadastroOperadores.TextToControlDistance = 0
        Me.layoutControlItemTabsCadastroOperadores.TextVisible = False
        '
        'layoutControlItemListaOperadores
        '
        Me.layoutControlItemListaOperadores.Control = Me.grdControlOperadores
        Me.layoutControlItemListaOperadores.CustomizationFormText = "layoutControlItemListaOperadores"
        Me.layoutControlItemListaOperadores.Location = New System.Drawing.Point(563, 73)
        Me.layoutControlItemListaOperadores.MinSize = New System.Drawing.Size(104, 24)
        Me.layoutControlItemListaOperadores.Name = "layoutControlItemListaOperadores"
        Me.layoutControlItemListaOperadores.Size = New System.Drawing.Size(428, 521)
        Me.layoutControlItemListaOperadores.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemListaOperadores.Text = "layoutControlItemListaOperadores"
        Me.layoutControlItemListaOperadores.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaOperadores.TextToControlDistance = 0
        Me.layoutControlItemListaOperadores.TextVisible = False
        '
        'layoutControlGroupPesquisa
        '
        Me.layoutControlGroupPesquisa.CaptionImage = CType(resources.GetObject("layoutControlGroupPesquisa.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupPesquisa.CustomizationFormText = "Pesquisa"
        Me.layoutControlGroupPesquisa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemCboOpcao, Me.layoutControlItemtxtCriterio, Me.LayoutControlItem3})
        Me.layoutControlGroupPesquisa.Location = New System.Drawing.Point(563, 0)
        Me.layoutControlGroupPesquisa.Name = "layoutControlGroupPesquisa"
        Me.layoutControlGroupPesquisa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupPesquisa.Size = New System.Drawing.Size(428, 73)
        Me.layoutControlGroupPesquisa.Text = "Pesquisa"
        '
        'layoutControlItemCboOpcao
        '
        Me.layoutControlItemCboOpcao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemCboOpcao.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemCboOpcao.Control = Me.cboOpcaoPesquisaOperador
        Me.layoutControlItemCboOpcao.CustomizationFormText = "Opção Pesquisa"
        Me.layoutControlItemCboOpcao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemCboOpcao.MinSize = New System.Drawing.Size(94, 40)
        Me.layoutControlItemCboOpcao.Name = "layoutControlItemCboOpcao"
        Me.layoutControlItemCboOpcao.Size = New System.Drawing.Size(94, 42)
        Me.layoutControlItemCboOpcao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemCboOpcao.Text = "Opção Pesquisa"
        Me.layoutControlItemCboOpcao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemCboOpcao.TextSize = New System.Drawing.Size(88, 13)
        '
        'layoutControlItemtxtCriterio
        '
        Me.layoutControlItemtxtCriterio.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtCriterio.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtCriterio.Control = Me.txtPalavraPesquisaOperador
        Me.layoutControlItemtxtCriterio.CustomizationFormText = "Critério"
        Me.layoutControlItemtxtCriterio.Location = New System.Drawing.Point(94, 0)
        Me.layoutControlItemtxtCriterio.Name = "layoutControlItemtxtCriterio"
        Me.layoutControlItemtxtCriterio.Size = New System.Drawing.Size(292, 42)
        Me.layoutControlItemtxtCriterio.Text = "Critério"
        Me.layoutControlItemtxtCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtCriterio.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnPesquisaOperador
        Me.LayoutControlItem3.CustomizationFormText = " "
        Me.LayoutControlItem3.Location = New System.Drawing.Point(386, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = " "
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(88, 13)
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 10
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_operadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.layoutControlCadastroOperadores)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_cadastro_operadores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operadores"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Operadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Operadores.ResumeLayout(False)
        Me.Aba_Pessoa_Perfil.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPontosOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboComissaoOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPerfilOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.cboEstadoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesabilitado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairroOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSobreNomeOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidadeOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCEPOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnderecoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplementoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Outros.ResumeLayout(False)
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.dtpDemissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDemissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataNascimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataNascimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.txtSalarioProlaboreOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCargoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.txtCarteiraProfissionalOperadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNHOperadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPFOperadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRGOperadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Contatos.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRequerAutenticacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConexao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContatosOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatosOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDContatoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlCadastroOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlCadastroOperadores.ResumeLayout(False)
        CType(Me.txtPalavraPesquisaOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoPesquisaOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCadastroOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTabsCadastroOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemCboOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
