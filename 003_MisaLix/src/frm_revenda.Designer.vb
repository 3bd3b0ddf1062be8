Partial Class frm_revenda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_revenda))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.rcRevenda = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltarExcluido = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcRevenda = New DevExpress.XtraLayout.LayoutControl()
        Me.cboOpcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tabControlRevenda = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_DadosGerais = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblLatLong = New System.Windows.Forms.Label()
        Me.txtInscricaoMunicipal = New DevExpress.XtraEditors.TextEdit()
        Me.txtInscricaoEstadual = New DevExpress.XtraEditors.TextEdit()
        Me.txtCNPJ = New DevExpress.XtraEditors.TextEdit()
        Me.txtCelular = New DevExpress.XtraEditors.TextEdit()
        Me.txtDDDCelular = New DevExpress.XtraEditors.TextEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtCEP = New DevExpress.XtraEditors.TextEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.btnTabelaPreco = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTabelaPreco = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.txtDDD = New DevExpress.XtraEditors.TextEdit()
        Me.chkDesativado = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRazao = New DevExpress.XtraEditors.TextEdit()
        Me.txtFantasia = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoRevenda = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtCodigoRevenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtTipoEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtRazao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtDDD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcicboTabelaPreco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcibtnTabelaPreco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtDDDCelular = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtCelular = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcichkDesativado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgEnderecoRevenda = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtCEP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtReferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcicboEstado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcilblLatLong = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtCNPJ = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtInscricaoEstadual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtInscricaoMunicipal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_Contatos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCargoEmpresa = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTelefoneContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtDDDContato = New DevExpress.XtraEditors.TextEdit()
        Me.btnLimpar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtidContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravarContato = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimparContatos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRedeSocialContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailContato = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlContatos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciContatos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDadosContatos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtDDDContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtTelefoneContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtPlano1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtPlano2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtPlano3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtPlano4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_HistoricoExcluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPalavraPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.btnPesquisarRevenda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimparPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlRevendas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRevendas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgRevenda = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgRevendas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabRevenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtSite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDDD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.rcRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRevenda.SuspendLayout()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlRevenda.SuspendLayout()
        Me.aba_DadosGerais.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDDCelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTabelaPreco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesativado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFantasia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoRevenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCodigoRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtTipoEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtRazao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtDDD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcicboTabelaPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcibtnTabelaPreco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtDDDCelular, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCelular, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcichkDesativado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgEnderecoRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCEP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcicboEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcilblLatLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtInscricaoEstadual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtInscricaoMunicipal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Contatos.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDDContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtidContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDadosContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtDDDContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtTelefoneContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_HistoricoExcluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPalavraPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRevendas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRevendas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRevendas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDDD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'rcRevenda
        '
        Me.rcRevenda.ExpandCollapseItem.Id = 0
        Me.rcRevenda.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcRevenda.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltarExcluido, Me.btnVoltar, Me.lblEmpresa})
        Me.rcRevenda.Location = New System.Drawing.Point(0, 0)
        Me.rcRevenda.MaxItemId = 8
        Me.rcRevenda.Name = "rcRevenda"
        Me.rcRevenda.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.rcRevenda.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcRevenda.ShowCategoryInCaption = False
        Me.rcRevenda.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.rcRevenda.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcRevenda.ShowToolbarCustomizeItem = False
        Me.rcRevenda.Size = New System.Drawing.Size(1008, 115)
        Me.rcRevenda.StatusBar = Me.RibbonStatusBar1
        Me.rcRevenda.Toolbar.ShowCustomizeItem = False
        Me.rcRevenda.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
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
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Excluido"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 5
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.rpgGravar, Me.rpgExcluir, Me.rpgVoltarExcluido, Me.rpgVoltar})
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
        'rpgExcluir
        '
        Me.rpgExcluir.AllowTextClipping = False
        Me.rpgExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpgExcluir.Name = "rpgExcluir"
        Me.rpgExcluir.ShowCaptionButton = False
        '
        'rpgVoltarExcluido
        '
        Me.rpgVoltarExcluido.AllowTextClipping = False
        Me.rpgVoltarExcluido.ItemLinks.Add(Me.btnVoltarExcluido)
        Me.rpgVoltarExcluido.Name = "rpgVoltarExcluido"
        Me.rpgVoltarExcluido.ShowCaptionButton = False
        Me.rpgVoltarExcluido.Visible = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 594)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcRevenda
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcRevenda
        '
        Me.lcRevenda.AllowCustomizationMenu = False
        Me.lcRevenda.Controls.Add(Me.cboOpcao)
        Me.lcRevenda.Controls.Add(Me.tabControlRevenda)
        Me.lcRevenda.Controls.Add(Me.txtPalavraPesquisa)
        Me.lcRevenda.Controls.Add(Me.btnPesquisarRevenda)
        Me.lcRevenda.Controls.Add(Me.btnLimparPesquisa)
        Me.lcRevenda.Controls.Add(Me.grdControlRevendas)
        Me.lcRevenda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcRevenda.Location = New System.Drawing.Point(0, 115)
        Me.lcRevenda.Name = "lcRevenda"
        Me.lcRevenda.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(592, 325, 250, 350)
        Me.lcRevenda.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRevenda.Root = Me.lcgRevenda
        Me.lcRevenda.Size = New System.Drawing.Size(1008, 479)
        Me.lcRevenda.TabIndex = 2
        Me.lcRevenda.Text = "LayoutControl1"
        '
        'cboOpcao
        '
        Me.cboOpcao.EnterMoveNextControl = True
        Me.cboOpcao.Location = New System.Drawing.Point(585, 46)
        Me.cboOpcao.MenuManager = Me.rcRevenda
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcao.Size = New System.Drawing.Size(109, 20)
        Me.cboOpcao.StyleController = Me.lcRevenda
        Me.cboOpcao.TabIndex = 41
        '
        'tabControlRevenda
        '
        Me.tabControlRevenda.Location = New System.Drawing.Point(0, 0)
        Me.tabControlRevenda.Name = "tabControlRevenda"
        Me.tabControlRevenda.SelectedTabPage = Me.aba_DadosGerais
        Me.tabControlRevenda.Size = New System.Drawing.Size(580, 479)
        Me.tabControlRevenda.TabIndex = 9
        Me.tabControlRevenda.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_DadosGerais, Me.aba_Contatos, Me.aba_HistoricoExcluido})
        '
        'aba_DadosGerais
        '
        Me.aba_DadosGerais.Controls.Add(Me.LayoutControl1)
        Me.aba_DadosGerais.Image = CType(resources.GetObject("aba_DadosGerais.Image"), System.Drawing.Image)
        Me.aba_DadosGerais.Name = "aba_DadosGerais"
        Me.aba_DadosGerais.Size = New System.Drawing.Size(574, 448)
        Me.aba_DadosGerais.Text = "Dados Gerais"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblLatLong)
        Me.LayoutControl1.Controls.Add(Me.txtInscricaoMunicipal)
        Me.LayoutControl1.Controls.Add(Me.txtInscricaoEstadual)
        Me.LayoutControl1.Controls.Add(Me.txtCNPJ)
        Me.LayoutControl1.Controls.Add(Me.txtCelular)
        Me.LayoutControl1.Controls.Add(Me.txtDDDCelular)
        Me.LayoutControl1.Controls.Add(Me.cboEstado)
        Me.LayoutControl1.Controls.Add(Me.txtCidade)
        Me.LayoutControl1.Controls.Add(Me.txtBairro)
        Me.LayoutControl1.Controls.Add(Me.txtReferencia)
        Me.LayoutControl1.Controls.Add(Me.txtComplemento)
        Me.LayoutControl1.Controls.Add(Me.txtNumero)
        Me.LayoutControl1.Controls.Add(Me.txtEndereco)
        Me.LayoutControl1.Controls.Add(Me.txtCEP)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.btnTabelaPreco)
        Me.LayoutControl1.Controls.Add(Me.cboTabelaPreco)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.txtTelefone)
        Me.LayoutControl1.Controls.Add(Me.txtDDD)
        Me.LayoutControl1.Controls.Add(Me.chkDesativado)
        Me.LayoutControl1.Controls.Add(Me.txtRazao)
        Me.LayoutControl1.Controls.Add(Me.txtFantasia)
        Me.LayoutControl1.Controls.Add(Me.cboTipoEmpresa)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoRevenda)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(372, 318, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(574, 448)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblLatLong
        '
        Me.lblLatLong.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatLong.Location = New System.Drawing.Point(5, 317)
        Me.lblLatLong.Name = "lblLatLong"
        Me.lblLatLong.Size = New System.Drawing.Size(410, 20)
        Me.lblLatLong.TabIndex = 20
        '
        'txtInscricaoMunicipal
        '
        Me.txtInscricaoMunicipal.EnterMoveNextControl = True
        Me.txtInscricaoMunicipal.Location = New System.Drawing.Point(233, 388)
        Me.txtInscricaoMunicipal.MenuManager = Me.rcRevenda
        Me.txtInscricaoMunicipal.Name = "txtInscricaoMunicipal"
        Me.txtInscricaoMunicipal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInscricaoMunicipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInscricaoMunicipal.Size = New System.Drawing.Size(110, 20)
        Me.txtInscricaoMunicipal.StyleController = Me.LayoutControl1
        Me.txtInscricaoMunicipal.TabIndex = 23
        '
        'txtInscricaoEstadual
        '
        Me.txtInscricaoEstadual.EditValue = ""
        Me.txtInscricaoEstadual.EnterMoveNextControl = True
        Me.txtInscricaoEstadual.Location = New System.Drawing.Point(119, 388)
        Me.txtInscricaoEstadual.MenuManager = Me.rcRevenda
        Me.txtInscricaoEstadual.Name = "txtInscricaoEstadual"
        Me.txtInscricaoEstadual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInscricaoEstadual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInscricaoEstadual.Size = New System.Drawing.Size(110, 20)
        Me.txtInscricaoEstadual.StyleController = Me.LayoutControl1
        Me.txtInscricaoEstadual.TabIndex = 22
        '
        'txtCNPJ
        '
        Me.txtCNPJ.EditValue = ""
        Me.txtCNPJ.EnterMoveNextControl = True
        Me.txtCNPJ.Location = New System.Drawing.Point(5, 388)
        Me.txtCNPJ.MenuManager = Me.rcRevenda
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCNPJ.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCNPJ.Size = New System.Drawing.Size(110, 20)
        Me.txtCNPJ.StyleController = Me.LayoutControl1
        Me.txtCNPJ.TabIndex = 21
        '
        'txtCelular
        '
        Me.txtCelular.EnterMoveNextControl = True
        Me.txtCelular.Location = New System.Drawing.Point(167, 86)
        Me.txtCelular.MenuManager = Me.rcRevenda
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCelular.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCelular.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCelular.Properties.MaxLength = 9
        Me.txtCelular.Size = New System.Drawing.Size(90, 20)
        Me.txtCelular.StyleController = Me.LayoutControl1
        Me.txtCelular.TabIndex = 7
        '
        'txtDDDCelular
        '
        Me.txtDDDCelular.EnterMoveNextControl = True
        Me.txtDDDCelular.Location = New System.Drawing.Point(113, 86)
        Me.txtDDDCelular.MenuManager = Me.rcRevenda
        Me.txtDDDCelular.Name = "txtDDDCelular"
        Me.txtDDDCelular.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDDCelular.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDDCelular.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDDCelular.Properties.MaxLength = 3
        Me.txtDDDCelular.Size = New System.Drawing.Size(50, 20)
        Me.txtDDDCelular.StyleController = Me.LayoutControl1
        Me.txtDDDCelular.TabIndex = 6
        '
        'cboEstado
        '
        Me.cboEstado.EnterMoveNextControl = True
        Me.cboEstado.Location = New System.Drawing.Point(510, 277)
        Me.cboEstado.MenuManager = Me.rcRevenda
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Size = New System.Drawing.Size(50, 20)
        Me.cboEstado.StyleController = Me.LayoutControl1
        Me.cboEstado.TabIndex = 19
        '
        'txtCidade
        '
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(286, 277)
        Me.txtCidade.MenuManager = Me.rcRevenda
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidade.Properties.MaxLength = 100
        Me.txtCidade.Size = New System.Drawing.Size(220, 20)
        Me.txtCidade.StyleController = Me.LayoutControl1
        Me.txtCidade.TabIndex = 18
        '
        'txtBairro
        '
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(5, 277)
        Me.txtBairro.MenuManager = Me.rcRevenda
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairro.Properties.MaxLength = 100
        Me.txtBairro.Size = New System.Drawing.Size(277, 20)
        Me.txtBairro.StyleController = Me.LayoutControl1
        Me.txtBairro.TabIndex = 17
        '
        'txtReferencia
        '
        Me.txtReferencia.EnterMoveNextControl = True
        Me.txtReferencia.Location = New System.Drawing.Point(294, 237)
        Me.txtReferencia.MenuManager = Me.rcRevenda
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReferencia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferencia.Properties.MaxLength = 100
        Me.txtReferencia.Size = New System.Drawing.Size(265, 20)
        Me.txtReferencia.StyleController = Me.LayoutControl1
        Me.txtReferencia.TabIndex = 16
        '
        'txtComplemento
        '
        Me.txtComplemento.EnterMoveNextControl = True
        Me.txtComplemento.Location = New System.Drawing.Point(5, 237)
        Me.txtComplemento.MenuManager = Me.rcRevenda
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplemento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplemento.Properties.MaxLength = 100
        Me.txtComplemento.Size = New System.Drawing.Size(285, 20)
        Me.txtComplemento.StyleController = Me.LayoutControl1
        Me.txtComplemento.TabIndex = 15
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = ""
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(498, 197)
        Me.txtNumero.MenuManager = Me.rcRevenda
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumero.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumero.Properties.MaxLength = 5
        Me.txtNumero.Size = New System.Drawing.Size(60, 20)
        Me.txtNumero.StyleController = Me.LayoutControl1
        Me.txtNumero.TabIndex = 14
        '
        'txtEndereco
        '
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(89, 197)
        Me.txtEndereco.MenuManager = Me.rcRevenda
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEndereco.Properties.MaxLength = 100
        Me.txtEndereco.Size = New System.Drawing.Size(405, 20)
        Me.txtEndereco.StyleController = Me.LayoutControl1
        Me.txtEndereco.TabIndex = 13
        '
        'txtCEP
        '
        Me.txtCEP.EditValue = ""
        Me.txtCEP.EnterMoveNextControl = True
        Me.txtCEP.Location = New System.Drawing.Point(5, 197)
        Me.txtCEP.MenuManager = Me.rcRevenda
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCEP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCEP.Properties.MaxLength = 10
        Me.txtCEP.Size = New System.Drawing.Size(80, 20)
        Me.txtCEP.StyleController = Me.LayoutControl1
        Me.txtCEP.TabIndex = 12
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 443)
        Me.txtObservacao.MenuManager = Me.rcRevenda
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Properties.MaxLength = 500
        Me.txtObservacao.Size = New System.Drawing.Size(555, 16)
        Me.txtObservacao.StyleController = Me.LayoutControl1
        Me.txtObservacao.TabIndex = 24
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'btnTabelaPreco
        '
        Me.btnTabelaPreco.Image = CType(resources.GetObject("btnTabelaPreco.Image"), System.Drawing.Image)
        Me.btnTabelaPreco.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnTabelaPreco.Location = New System.Drawing.Point(429, 126)
        Me.btnTabelaPreco.Name = "btnTabelaPreco"
        Me.btnTabelaPreco.Size = New System.Drawing.Size(32, 20)
        Me.btnTabelaPreco.StyleController = Me.LayoutControl1
        Me.btnTabelaPreco.TabIndex = 10
        Me.btnTabelaPreco.TabStop = False
        '
        'cboTabelaPreco
        '
        Me.cboTabelaPreco.EnterMoveNextControl = True
        Me.cboTabelaPreco.Location = New System.Drawing.Point(5, 126)
        Me.cboTabelaPreco.MenuManager = Me.rcRevenda
        Me.cboTabelaPreco.Name = "cboTabelaPreco"
        Me.cboTabelaPreco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTabelaPreco.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTabelaPreco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTabelaPreco.Properties.AppearanceFocused.Options.UseFont = True
        Me.cboTabelaPreco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTabelaPreco.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTabelaPreco.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTabelaPreco.Size = New System.Drawing.Size(420, 20)
        Me.cboTabelaPreco.StyleController = Me.LayoutControl1
        Me.cboTabelaPreco.TabIndex = 9
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(261, 86)
        Me.txtEmail.MenuManager = Me.rcRevenda
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(299, 20)
        Me.txtEmail.StyleController = Me.LayoutControl1
        Me.txtEmail.TabIndex = 8
        '
        'txtTelefone
        '
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.EnterMoveNextControl = True
        Me.txtTelefone.Location = New System.Drawing.Point(39, 86)
        Me.txtTelefone.MenuManager = Me.rcRevenda
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefone.Properties.MaxLength = 8
        Me.txtTelefone.Size = New System.Drawing.Size(70, 20)
        Me.txtTelefone.StyleController = Me.LayoutControl1
        Me.txtTelefone.TabIndex = 5
        '
        'txtDDD
        '
        Me.txtDDD.EnterMoveNextControl = True
        Me.txtDDD.Location = New System.Drawing.Point(5, 86)
        Me.txtDDD.MenuManager = Me.rcRevenda
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDD.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDD.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDD.Properties.MaxLength = 3
        Me.txtDDD.Size = New System.Drawing.Size(30, 20)
        Me.txtDDD.StyleController = Me.LayoutControl1
        Me.txtDDD.TabIndex = 4
        '
        'chkDesativado
        '
        Me.chkDesativado.EnterMoveNextControl = True
        Me.chkDesativado.Location = New System.Drawing.Point(465, 126)
        Me.chkDesativado.MenuManager = Me.rcRevenda
        Me.chkDesativado.Name = "chkDesativado"
        Me.chkDesativado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesativado.Properties.Appearance.Options.UseFont = True
        Me.chkDesativado.Properties.Caption = "Desativado"
        Me.chkDesativado.Size = New System.Drawing.Size(87, 19)
        Me.chkDesativado.StyleController = Me.LayoutControl1
        Me.chkDesativado.TabIndex = 11
        '
        'txtRazao
        '
        Me.txtRazao.EnterMoveNextControl = True
        Me.txtRazao.Location = New System.Drawing.Point(353, 46)
        Me.txtRazao.MenuManager = Me.rcRevenda
        Me.txtRazao.Name = "txtRazao"
        Me.txtRazao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRazao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRazao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRazao.Properties.MaxLength = 100
        Me.txtRazao.Size = New System.Drawing.Size(207, 20)
        Me.txtRazao.StyleController = Me.LayoutControl1
        Me.txtRazao.TabIndex = 3
        '
        'txtFantasia
        '
        Me.txtFantasia.EnterMoveNextControl = True
        Me.txtFantasia.Location = New System.Drawing.Point(163, 46)
        Me.txtFantasia.MenuManager = Me.rcRevenda
        Me.txtFantasia.Name = "txtFantasia"
        Me.txtFantasia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFantasia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFantasia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFantasia.Properties.MaxLength = 100
        Me.txtFantasia.Size = New System.Drawing.Size(186, 20)
        Me.txtFantasia.StyleController = Me.LayoutControl1
        Me.txtFantasia.TabIndex = 2
        '
        'cboTipoEmpresa
        '
        Me.cboTipoEmpresa.EditValue = ""
        Me.cboTipoEmpresa.EnterMoveNextControl = True
        Me.cboTipoEmpresa.Location = New System.Drawing.Point(79, 46)
        Me.cboTipoEmpresa.MenuManager = Me.rcRevenda
        Me.cboTipoEmpresa.Name = "cboTipoEmpresa"
        Me.cboTipoEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoEmpresa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTipoEmpresa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoEmpresa.Size = New System.Drawing.Size(80, 20)
        Me.cboTipoEmpresa.StyleController = Me.LayoutControl1
        Me.cboTipoEmpresa.TabIndex = 1
        '
        'txtCodigoRevenda
        '
        Me.txtCodigoRevenda.EditValue = ""
        Me.txtCodigoRevenda.Location = New System.Drawing.Point(5, 46)
        Me.txtCodigoRevenda.MenuManager = Me.rcRevenda
        Me.txtCodigoRevenda.Name = "txtCodigoRevenda"
        Me.txtCodigoRevenda.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigoRevenda.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigoRevenda.Properties.ReadOnly = True
        Me.txtCodigoRevenda.Size = New System.Drawing.Size(70, 20)
        Me.txtCodigoRevenda.StyleController = Me.LayoutControl1
        Me.txtCodigoRevenda.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.lcgEnderecoRevenda, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(565, 464)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup4.CustomizationFormText = "Dados revenda"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtCodigoRevenda, Me.lcitxtTipoEmpresa, Me.lcitxtFantasia, Me.lcitxtRazao, Me.lcitxtDDD, Me.lcitxtTelefone, Me.lcitxtEmail, Me.lcicboTabelaPreco, Me.lcibtnTabelaPreco, Me.lcitxtDDDCelular, Me.lcitxtCelular, Me.lcichkDesativado})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(565, 151)
        Me.LayoutControlGroup4.Text = "Dados revenda"
        '
        'lcitxtCodigoRevenda
        '
        Me.lcitxtCodigoRevenda.Control = Me.txtCodigoRevenda
        Me.lcitxtCodigoRevenda.CustomizationFormText = "Código"
        Me.lcitxtCodigoRevenda.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtCodigoRevenda.MaxSize = New System.Drawing.Size(74, 40)
        Me.lcitxtCodigoRevenda.MinSize = New System.Drawing.Size(74, 40)
        Me.lcitxtCodigoRevenda.Name = "lcitxtCodigoRevenda"
        Me.lcitxtCodigoRevenda.Size = New System.Drawing.Size(74, 40)
        Me.lcitxtCodigoRevenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCodigoRevenda.Text = "Código"
        Me.lcitxtCodigoRevenda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCodigoRevenda.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtTipoEmpresa
        '
        Me.lcitxtTipoEmpresa.Control = Me.cboTipoEmpresa
        Me.lcitxtTipoEmpresa.CustomizationFormText = "Tipo Empresa"
        Me.lcitxtTipoEmpresa.Location = New System.Drawing.Point(74, 0)
        Me.lcitxtTipoEmpresa.MaxSize = New System.Drawing.Size(84, 40)
        Me.lcitxtTipoEmpresa.MinSize = New System.Drawing.Size(84, 40)
        Me.lcitxtTipoEmpresa.Name = "lcitxtTipoEmpresa"
        Me.lcitxtTipoEmpresa.Size = New System.Drawing.Size(84, 40)
        Me.lcitxtTipoEmpresa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtTipoEmpresa.Text = "Tipo Empresa"
        Me.lcitxtTipoEmpresa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtTipoEmpresa.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtFantasia
        '
        Me.lcitxtFantasia.Control = Me.txtFantasia
        Me.lcitxtFantasia.CustomizationFormText = "Fantasia"
        Me.lcitxtFantasia.Location = New System.Drawing.Point(158, 0)
        Me.lcitxtFantasia.Name = "lcitxtFantasia"
        Me.lcitxtFantasia.Size = New System.Drawing.Size(190, 40)
        Me.lcitxtFantasia.Text = "Fantasia"
        Me.lcitxtFantasia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtFantasia.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtRazao
        '
        Me.lcitxtRazao.Control = Me.txtRazao
        Me.lcitxtRazao.CustomizationFormText = "Razão"
        Me.lcitxtRazao.Location = New System.Drawing.Point(348, 0)
        Me.lcitxtRazao.Name = "lcitxtRazao"
        Me.lcitxtRazao.Size = New System.Drawing.Size(211, 40)
        Me.lcitxtRazao.Text = "Razão"
        Me.lcitxtRazao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtRazao.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtDDD
        '
        Me.lcitxtDDD.Control = Me.txtDDD
        Me.lcitxtDDD.CustomizationFormText = "DDD"
        Me.lcitxtDDD.Location = New System.Drawing.Point(0, 40)
        Me.lcitxtDDD.MaxSize = New System.Drawing.Size(34, 40)
        Me.lcitxtDDD.MinSize = New System.Drawing.Size(34, 40)
        Me.lcitxtDDD.Name = "lcitxtDDD"
        Me.lcitxtDDD.Size = New System.Drawing.Size(34, 40)
        Me.lcitxtDDD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtDDD.Text = "DDD"
        Me.lcitxtDDD.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtDDD.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtTelefone
        '
        Me.lcitxtTelefone.Control = Me.txtTelefone
        Me.lcitxtTelefone.CustomizationFormText = "Telefone"
        Me.lcitxtTelefone.Location = New System.Drawing.Point(34, 40)
        Me.lcitxtTelefone.MaxSize = New System.Drawing.Size(74, 40)
        Me.lcitxtTelefone.MinSize = New System.Drawing.Size(74, 40)
        Me.lcitxtTelefone.Name = "lcitxtTelefone"
        Me.lcitxtTelefone.Size = New System.Drawing.Size(74, 40)
        Me.lcitxtTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtTelefone.Text = "Telefone"
        Me.lcitxtTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtTelefone.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtEmail
        '
        Me.lcitxtEmail.Control = Me.txtEmail
        Me.lcitxtEmail.CustomizationFormText = "E-Mail"
        Me.lcitxtEmail.Location = New System.Drawing.Point(256, 40)
        Me.lcitxtEmail.Name = "lcitxtEmail"
        Me.lcitxtEmail.Size = New System.Drawing.Size(303, 40)
        Me.lcitxtEmail.Text = "E-Mail"
        Me.lcitxtEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtEmail.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcicboTabelaPreco
        '
        Me.lcicboTabelaPreco.Control = Me.cboTabelaPreco
        Me.lcicboTabelaPreco.CustomizationFormText = "Tabela Preço"
        Me.lcicboTabelaPreco.Location = New System.Drawing.Point(0, 80)
        Me.lcicboTabelaPreco.MaxSize = New System.Drawing.Size(424, 40)
        Me.lcicboTabelaPreco.MinSize = New System.Drawing.Size(424, 40)
        Me.lcicboTabelaPreco.Name = "lcicboTabelaPreco"
        Me.lcicboTabelaPreco.Size = New System.Drawing.Size(424, 40)
        Me.lcicboTabelaPreco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcicboTabelaPreco.Text = "Tabela Preço"
        Me.lcicboTabelaPreco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcicboTabelaPreco.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcibtnTabelaPreco
        '
        Me.lcibtnTabelaPreco.Control = Me.btnTabelaPreco
        Me.lcibtnTabelaPreco.CustomizationFormText = " "
        Me.lcibtnTabelaPreco.Location = New System.Drawing.Point(424, 80)
        Me.lcibtnTabelaPreco.MaxSize = New System.Drawing.Size(36, 40)
        Me.lcibtnTabelaPreco.MinSize = New System.Drawing.Size(36, 40)
        Me.lcibtnTabelaPreco.Name = "lcibtnTabelaPreco"
        Me.lcibtnTabelaPreco.Size = New System.Drawing.Size(36, 40)
        Me.lcibtnTabelaPreco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcibtnTabelaPreco.Text = " "
        Me.lcibtnTabelaPreco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcibtnTabelaPreco.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtDDDCelular
        '
        Me.lcitxtDDDCelular.Control = Me.txtDDDCelular
        Me.lcitxtDDDCelular.CustomizationFormText = "DDD Cel."
        Me.lcitxtDDDCelular.Location = New System.Drawing.Point(108, 40)
        Me.lcitxtDDDCelular.MaxSize = New System.Drawing.Size(54, 40)
        Me.lcitxtDDDCelular.MinSize = New System.Drawing.Size(54, 40)
        Me.lcitxtDDDCelular.Name = "lcitxtDDDCelular"
        Me.lcitxtDDDCelular.Size = New System.Drawing.Size(54, 40)
        Me.lcitxtDDDCelular.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtDDDCelular.Text = "DDD Cel."
        Me.lcitxtDDDCelular.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtDDDCelular.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtCelular
        '
        Me.lcitxtCelular.Control = Me.txtCelular
        Me.lcitxtCelular.CustomizationFormText = "Celular"
        Me.lcitxtCelular.Location = New System.Drawing.Point(162, 40)
        Me.lcitxtCelular.MaxSize = New System.Drawing.Size(94, 40)
        Me.lcitxtCelular.MinSize = New System.Drawing.Size(94, 40)
        Me.lcitxtCelular.Name = "lcitxtCelular"
        Me.lcitxtCelular.Size = New System.Drawing.Size(94, 40)
        Me.lcitxtCelular.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCelular.Text = "Celular"
        Me.lcitxtCelular.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCelular.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcichkDesativado
        '
        Me.lcichkDesativado.Control = Me.chkDesativado
        Me.lcichkDesativado.CustomizationFormText = " "
        Me.lcichkDesativado.Location = New System.Drawing.Point(460, 80)
        Me.lcichkDesativado.MaxSize = New System.Drawing.Size(91, 40)
        Me.lcichkDesativado.MinSize = New System.Drawing.Size(91, 40)
        Me.lcichkDesativado.Name = "lcichkDesativado"
        Me.lcichkDesativado.Size = New System.Drawing.Size(99, 40)
        Me.lcichkDesativado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcichkDesativado.Text = " "
        Me.lcichkDesativado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcichkDesativado.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup5.CustomizationFormText = "Observação"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 413)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(565, 51)
        Me.LayoutControlGroup5.Text = "Observação"
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtObservacao
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(559, 20)
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'lcgEnderecoRevenda
        '
        Me.lcgEnderecoRevenda.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgEnderecoRevenda.AppearanceGroup.Options.UseFont = True
        Me.lcgEnderecoRevenda.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgEnderecoRevenda.AppearanceItemCaption.Options.UseFont = True
        Me.lcgEnderecoRevenda.CaptionImage = CType(resources.GetObject("lcgEnderecoRevenda.CaptionImage"), System.Drawing.Image)
        Me.lcgEnderecoRevenda.CustomizationFormText = "Endereço"
        Me.lcgEnderecoRevenda.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtCEP, Me.lcitxtEndereco, Me.lcitxtNumero, Me.lcitxtReferencia, Me.lcitxtBairro, Me.lcitxtCidade, Me.lcicboEstado, Me.lcitxtComplemento, Me.lcilblLatLong})
        Me.lcgEnderecoRevenda.Location = New System.Drawing.Point(0, 151)
        Me.lcgEnderecoRevenda.Name = "lcgEnderecoRevenda"
        Me.lcgEnderecoRevenda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgEnderecoRevenda.Size = New System.Drawing.Size(565, 191)
        Me.lcgEnderecoRevenda.Text = "Endereço"
        '
        'lcitxtCEP
        '
        Me.lcitxtCEP.Control = Me.txtCEP
        Me.lcitxtCEP.CustomizationFormText = "CEP"
        Me.lcitxtCEP.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtCEP.MaxSize = New System.Drawing.Size(84, 40)
        Me.lcitxtCEP.MinSize = New System.Drawing.Size(84, 40)
        Me.lcitxtCEP.Name = "lcitxtCEP"
        Me.lcitxtCEP.Size = New System.Drawing.Size(84, 40)
        Me.lcitxtCEP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCEP.Text = "CEP"
        Me.lcitxtCEP.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCEP.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtEndereco
        '
        Me.lcitxtEndereco.Control = Me.txtEndereco
        Me.lcitxtEndereco.CustomizationFormText = "Endereço"
        Me.lcitxtEndereco.Location = New System.Drawing.Point(84, 0)
        Me.lcitxtEndereco.MaxSize = New System.Drawing.Size(409, 0)
        Me.lcitxtEndereco.MinSize = New System.Drawing.Size(409, 40)
        Me.lcitxtEndereco.Name = "lcitxtEndereco"
        Me.lcitxtEndereco.Size = New System.Drawing.Size(409, 40)
        Me.lcitxtEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtEndereco.Text = "Endereço"
        Me.lcitxtEndereco.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtEndereco.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtNumero
        '
        Me.lcitxtNumero.Control = Me.txtNumero
        Me.lcitxtNumero.CustomizationFormText = "Número"
        Me.lcitxtNumero.Location = New System.Drawing.Point(493, 0)
        Me.lcitxtNumero.MaxSize = New System.Drawing.Size(64, 40)
        Me.lcitxtNumero.MinSize = New System.Drawing.Size(64, 40)
        Me.lcitxtNumero.Name = "lcitxtNumero"
        Me.lcitxtNumero.Size = New System.Drawing.Size(66, 40)
        Me.lcitxtNumero.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtNumero.Text = "Número"
        Me.lcitxtNumero.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtNumero.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtReferencia
        '
        Me.lcitxtReferencia.Control = Me.txtReferencia
        Me.lcitxtReferencia.CustomizationFormText = "Referência"
        Me.lcitxtReferencia.Location = New System.Drawing.Point(289, 40)
        Me.lcitxtReferencia.MaxSize = New System.Drawing.Size(269, 0)
        Me.lcitxtReferencia.MinSize = New System.Drawing.Size(269, 40)
        Me.lcitxtReferencia.Name = "lcitxtReferencia"
        Me.lcitxtReferencia.Size = New System.Drawing.Size(270, 40)
        Me.lcitxtReferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtReferencia.Text = "Referência"
        Me.lcitxtReferencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtReferencia.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtBairro
        '
        Me.lcitxtBairro.Control = Me.txtBairro
        Me.lcitxtBairro.CustomizationFormText = "Bairro"
        Me.lcitxtBairro.Location = New System.Drawing.Point(0, 80)
        Me.lcitxtBairro.MaxSize = New System.Drawing.Size(281, 40)
        Me.lcitxtBairro.MinSize = New System.Drawing.Size(281, 40)
        Me.lcitxtBairro.Name = "lcitxtBairro"
        Me.lcitxtBairro.Size = New System.Drawing.Size(281, 40)
        Me.lcitxtBairro.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtBairro.Text = "Bairro"
        Me.lcitxtBairro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtBairro.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtCidade
        '
        Me.lcitxtCidade.Control = Me.txtCidade
        Me.lcitxtCidade.CustomizationFormText = "Cidade"
        Me.lcitxtCidade.Location = New System.Drawing.Point(281, 80)
        Me.lcitxtCidade.MaxSize = New System.Drawing.Size(224, 40)
        Me.lcitxtCidade.MinSize = New System.Drawing.Size(224, 40)
        Me.lcitxtCidade.Name = "lcitxtCidade"
        Me.lcitxtCidade.Size = New System.Drawing.Size(224, 40)
        Me.lcitxtCidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCidade.Text = "Cidade"
        Me.lcitxtCidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCidade.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcicboEstado
        '
        Me.lcicboEstado.Control = Me.cboEstado
        Me.lcicboEstado.CustomizationFormText = "Estado"
        Me.lcicboEstado.Location = New System.Drawing.Point(505, 80)
        Me.lcicboEstado.MaxSize = New System.Drawing.Size(54, 0)
        Me.lcicboEstado.MinSize = New System.Drawing.Size(54, 40)
        Me.lcicboEstado.Name = "lcicboEstado"
        Me.lcicboEstado.Size = New System.Drawing.Size(54, 40)
        Me.lcicboEstado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcicboEstado.Text = "Estado"
        Me.lcicboEstado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcicboEstado.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtComplemento
        '
        Me.lcitxtComplemento.Control = Me.txtComplemento
        Me.lcitxtComplemento.CustomizationFormText = "Complemento"
        Me.lcitxtComplemento.Location = New System.Drawing.Point(0, 40)
        Me.lcitxtComplemento.MaxSize = New System.Drawing.Size(289, 40)
        Me.lcitxtComplemento.MinSize = New System.Drawing.Size(289, 40)
        Me.lcitxtComplemento.Name = "lcitxtComplemento"
        Me.lcitxtComplemento.Size = New System.Drawing.Size(289, 40)
        Me.lcitxtComplemento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtComplemento.Text = "Complemento"
        Me.lcitxtComplemento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtComplemento.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcilblLatLong
        '
        Me.lcilblLatLong.Control = Me.lblLatLong
        Me.lcilblLatLong.CustomizationFormText = "Lat/ Long"
        Me.lcilblLatLong.Location = New System.Drawing.Point(0, 120)
        Me.lcilblLatLong.MaxSize = New System.Drawing.Size(414, 40)
        Me.lcilblLatLong.MinSize = New System.Drawing.Size(414, 40)
        Me.lcilblLatLong.Name = "lcilblLatLong"
        Me.lcilblLatLong.Size = New System.Drawing.Size(559, 40)
        Me.lcilblLatLong.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcilblLatLong.Text = "Lat/ Long"
        Me.lcilblLatLong.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcilblLatLong.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Dados Fiscais"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtCNPJ, Me.lcitxtInscricaoEstadual, Me.lcitxtInscricaoMunicipal})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(565, 71)
        Me.LayoutControlGroup2.Text = "Dados Fiscais"
        '
        'lcitxtCNPJ
        '
        Me.lcitxtCNPJ.Control = Me.txtCNPJ
        Me.lcitxtCNPJ.CustomizationFormText = "CNPJ"
        Me.lcitxtCNPJ.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtCNPJ.MaxSize = New System.Drawing.Size(114, 40)
        Me.lcitxtCNPJ.MinSize = New System.Drawing.Size(114, 40)
        Me.lcitxtCNPJ.Name = "lcitxtCNPJ"
        Me.lcitxtCNPJ.Size = New System.Drawing.Size(114, 40)
        Me.lcitxtCNPJ.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCNPJ.Text = "CNPJ"
        Me.lcitxtCNPJ.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCNPJ.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtInscricaoEstadual
        '
        Me.lcitxtInscricaoEstadual.Control = Me.txtInscricaoEstadual
        Me.lcitxtInscricaoEstadual.CustomizationFormText = "Inscrição Estadual"
        Me.lcitxtInscricaoEstadual.Location = New System.Drawing.Point(114, 0)
        Me.lcitxtInscricaoEstadual.MaxSize = New System.Drawing.Size(114, 40)
        Me.lcitxtInscricaoEstadual.MinSize = New System.Drawing.Size(114, 40)
        Me.lcitxtInscricaoEstadual.Name = "lcitxtInscricaoEstadual"
        Me.lcitxtInscricaoEstadual.Size = New System.Drawing.Size(114, 40)
        Me.lcitxtInscricaoEstadual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtInscricaoEstadual.Text = "Inscrição Estadual"
        Me.lcitxtInscricaoEstadual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtInscricaoEstadual.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtInscricaoMunicipal
        '
        Me.lcitxtInscricaoMunicipal.Control = Me.txtInscricaoMunicipal
        Me.lcitxtInscricaoMunicipal.CustomizationFormText = "Inscrição Municipal"
        Me.lcitxtInscricaoMunicipal.Location = New System.Drawing.Point(228, 0)
        Me.lcitxtInscricaoMunicipal.MaxSize = New System.Drawing.Size(114, 40)
        Me.lcitxtInscricaoMunicipal.MinSize = New System.Drawing.Size(114, 40)
        Me.lcitxtInscricaoMunicipal.Name = "lcitxtInscricaoMunicipal"
        Me.lcitxtInscricaoMunicipal.Size = New System.Drawing.Size(331, 40)
        Me.lcitxtInscricaoMunicipal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtInscricaoMunicipal.Text = "Inscrição Municipal"
        Me.lcitxtInscricaoMunicipal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtInscricaoMunicipal.TextSize = New System.Drawing.Size(108, 13)
        '
        'aba_Contatos
        '
        Me.aba_Contatos.Controls.Add(Me.LayoutControl3)
        Me.aba_Contatos.Image = CType(resources.GetObject("aba_Contatos.Image"), System.Drawing.Image)
        Me.aba_Contatos.Name = "aba_Contatos"
        Me.aba_Contatos.Size = New System.Drawing.Size(574, 448)
        Me.aba_Contatos.Text = "Contatos"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.btnCargoEmpresa)
        Me.LayoutControl3.Controls.Add(Me.txtTelefoneContato)
        Me.LayoutControl3.Controls.Add(Me.txtDDDContato)
        Me.LayoutControl3.Controls.Add(Me.btnLimpar)
        Me.LayoutControl3.Controls.Add(Me.txtPlano4)
        Me.LayoutControl3.Controls.Add(Me.txtPlano3)
        Me.LayoutControl3.Controls.Add(Me.txtPlano2)
        Me.LayoutControl3.Controls.Add(Me.txtPlano1)
        Me.LayoutControl3.Controls.Add(Me.txtidContato)
        Me.LayoutControl3.Controls.Add(Me.txtRamalContato)
        Me.LayoutControl3.Controls.Add(Me.btnGravarContato)
        Me.LayoutControl3.Controls.Add(Me.btnLimparContatos)
        Me.LayoutControl3.Controls.Add(Me.txtRedeSocialContato)
        Me.LayoutControl3.Controls.Add(Me.txtEmailContato)
        Me.LayoutControl3.Controls.Add(Me.cboTipoContato)
        Me.LayoutControl3.Controls.Add(Me.txtNomeContato)
        Me.LayoutControl3.Controls.Add(Me.grdControlContatos)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(372, 318, 250, 350)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(574, 448)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'btnCargoEmpresa
        '
        Me.btnCargoEmpresa.Image = CType(resources.GetObject("btnCargoEmpresa.Image"), System.Drawing.Image)
        Me.btnCargoEmpresa.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCargoEmpresa.Location = New System.Drawing.Point(365, 46)
        Me.btnCargoEmpresa.Name = "btnCargoEmpresa"
        Me.btnCargoEmpresa.Size = New System.Drawing.Size(32, 20)
        Me.btnCargoEmpresa.StyleController = Me.LayoutControl3
        Me.btnCargoEmpresa.TabIndex = 27
        Me.btnCargoEmpresa.TabStop = False
        '
        'txtTelefoneContato
        '
        Me.txtTelefoneContato.EditValue = ""
        Me.txtTelefoneContato.EnterMoveNextControl = True
        Me.txtTelefoneContato.Location = New System.Drawing.Point(445, 46)
        Me.txtTelefoneContato.MenuManager = Me.rcRevenda
        Me.txtTelefoneContato.Name = "txtTelefoneContato"
        Me.txtTelefoneContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneContato.Properties.MaxLength = 9
        Me.txtTelefoneContato.Size = New System.Drawing.Size(80, 20)
        Me.txtTelefoneContato.StyleController = Me.LayoutControl3
        Me.txtTelefoneContato.TabIndex = 29
        '
        'txtDDDContato
        '
        Me.txtDDDContato.EnterMoveNextControl = True
        Me.txtDDDContato.Location = New System.Drawing.Point(401, 46)
        Me.txtDDDContato.MenuManager = Me.rcRevenda
        Me.txtDDDContato.Name = "txtDDDContato"
        Me.txtDDDContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDDContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDDContato.Properties.MaxLength = 3
        Me.txtDDDContato.Size = New System.Drawing.Size(40, 20)
        Me.txtDDDContato.StyleController = Me.LayoutControl3
        Me.txtDDDContato.TabIndex = 28
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLimpar.Location = New System.Drawing.Point(524, 420)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(32, 20)
        Me.btnLimpar.StyleController = Me.LayoutControl3
        Me.btnLimpar.TabIndex = 40
        Me.btnLimpar.TabStop = False
        '
        'txtPlano4
        '
        Me.txtPlano4.Location = New System.Drawing.Point(395, 420)
        Me.txtPlano4.MenuManager = Me.rcRevenda
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4.Properties.ReadOnly = True
        Me.txtPlano4.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano4.StyleController = Me.LayoutControl3
        Me.txtPlano4.TabIndex = 39
        Me.txtPlano4.TabStop = False
        '
        'txtPlano3
        '
        Me.txtPlano3.Location = New System.Drawing.Point(266, 420)
        Me.txtPlano3.MenuManager = Me.rcRevenda
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3.Properties.ReadOnly = True
        Me.txtPlano3.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano3.StyleController = Me.LayoutControl3
        Me.txtPlano3.TabIndex = 38
        Me.txtPlano3.TabStop = False
        '
        'txtPlano2
        '
        Me.txtPlano2.Location = New System.Drawing.Point(137, 420)
        Me.txtPlano2.MenuManager = Me.rcRevenda
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2.Properties.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano2.StyleController = Me.LayoutControl3
        Me.txtPlano2.TabIndex = 37
        Me.txtPlano2.TabStop = False
        '
        'txtPlano1
        '
        Me.txtPlano1.Location = New System.Drawing.Point(8, 420)
        Me.txtPlano1.MenuManager = Me.rcRevenda
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Properties.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano1.StyleController = Me.LayoutControl3
        Me.txtPlano1.TabIndex = 36
        '
        'txtidContato
        '
        Me.txtidContato.Location = New System.Drawing.Point(237, 30)
        Me.txtidContato.MenuManager = Me.rcRevenda
        Me.txtidContato.Name = "txtidContato"
        Me.txtidContato.Size = New System.Drawing.Size(30, 20)
        Me.txtidContato.StyleController = Me.LayoutControl3
        Me.txtidContato.TabIndex = 14
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EnterMoveNextControl = True
        Me.txtRamalContato.Location = New System.Drawing.Point(529, 46)
        Me.txtRamalContato.MenuManager = Me.rcRevenda
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.MaxLength = 5
        Me.txtRamalContato.Size = New System.Drawing.Size(40, 20)
        Me.txtRamalContato.StyleController = Me.LayoutControl3
        Me.txtRamalContato.TabIndex = 30
        '
        'btnGravarContato
        '
        Me.btnGravarContato.Image = CType(resources.GetObject("btnGravarContato.Image"), System.Drawing.Image)
        Me.btnGravarContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGravarContato.Location = New System.Drawing.Point(527, 86)
        Me.btnGravarContato.Name = "btnGravarContato"
        Me.btnGravarContato.Size = New System.Drawing.Size(32, 20)
        Me.btnGravarContato.StyleController = Me.LayoutControl3
        Me.btnGravarContato.TabIndex = 34
        Me.btnGravarContato.TabStop = False
        '
        'btnLimparContatos
        '
        Me.btnLimparContatos.Image = CType(resources.GetObject("btnLimparContatos.Image"), System.Drawing.Image)
        Me.btnLimparContatos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLimparContatos.Location = New System.Drawing.Point(491, 86)
        Me.btnLimparContatos.Name = "btnLimparContatos"
        Me.btnLimparContatos.Size = New System.Drawing.Size(32, 20)
        Me.btnLimparContatos.StyleController = Me.LayoutControl3
        Me.btnLimparContatos.TabIndex = 33
        Me.btnLimparContatos.TabStop = False
        '
        'txtRedeSocialContato
        '
        Me.txtRedeSocialContato.EnterMoveNextControl = True
        Me.txtRedeSocialContato.Location = New System.Drawing.Point(247, 86)
        Me.txtRedeSocialContato.MenuManager = Me.rcRevenda
        Me.txtRedeSocialContato.Name = "txtRedeSocialContato"
        Me.txtRedeSocialContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocialContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocialContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocialContato.Size = New System.Drawing.Size(240, 20)
        Me.txtRedeSocialContato.StyleController = Me.LayoutControl3
        Me.txtRedeSocialContato.TabIndex = 32
        '
        'txtEmailContato
        '
        Me.txtEmailContato.EnterMoveNextControl = True
        Me.txtEmailContato.Location = New System.Drawing.Point(5, 86)
        Me.txtEmailContato.MenuManager = Me.rcRevenda
        Me.txtEmailContato.Name = "txtEmailContato"
        Me.txtEmailContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmailContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmailContato.Size = New System.Drawing.Size(238, 20)
        Me.txtEmailContato.StyleController = Me.LayoutControl3
        Me.txtEmailContato.TabIndex = 31
        '
        'cboTipoContato
        '
        Me.cboTipoContato.EnterMoveNextControl = True
        Me.cboTipoContato.Location = New System.Drawing.Point(271, 46)
        Me.cboTipoContato.MenuManager = Me.rcRevenda
        Me.cboTipoContato.Name = "cboTipoContato"
        Me.cboTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoContato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoContato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoContato.Size = New System.Drawing.Size(90, 20)
        Me.cboTipoContato.StyleController = Me.LayoutControl3
        Me.cboTipoContato.TabIndex = 26
        '
        'txtNomeContato
        '
        Me.txtNomeContato.EnterMoveNextControl = True
        Me.txtNomeContato.Location = New System.Drawing.Point(5, 46)
        Me.txtNomeContato.MenuManager = Me.rcRevenda
        Me.txtNomeContato.Name = "txtNomeContato"
        Me.txtNomeContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContato.Size = New System.Drawing.Size(228, 20)
        Me.txtNomeContato.StyleController = Me.LayoutControl3
        Me.txtNomeContato.TabIndex = 25
        '
        'grdControlContatos
        '
        Me.grdControlContatos.Location = New System.Drawing.Point(2, 113)
        Me.grdControlContatos.MainView = Me.grdViewContatos
        Me.grdControlContatos.MenuManager = Me.rcRevenda
        Me.grdControlContatos.Name = "grdControlContatos"
        Me.grdControlContatos.Size = New System.Drawing.Size(570, 231)
        Me.grdControlContatos.TabIndex = 35
        Me.grdControlContatos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatos})
        '
        'grdViewContatos
        '
        Me.grdViewContatos.GridControl = Me.grdControlContatos
        Me.grdViewContatos.Name = "grdViewContatos"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciContatos, Me.lcgDadosContatos, Me.LayoutControlGroup6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(574, 448)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lciContatos
        '
        Me.lciContatos.Control = Me.grdControlContatos
        Me.lciContatos.CustomizationFormText = "lciContatos"
        Me.lciContatos.Location = New System.Drawing.Point(0, 111)
        Me.lciContatos.Name = "lciContatos"
        Me.lciContatos.Size = New System.Drawing.Size(574, 235)
        Me.lciContatos.Text = "lciContatos"
        Me.lciContatos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciContatos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciContatos.TextToControlDistance = 0
        Me.lciContatos.TextVisible = False
        '
        'lcgDadosContatos
        '
        Me.lcgDadosContatos.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDadosContatos.AppearanceGroup.Options.UseFont = True
        Me.lcgDadosContatos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDadosContatos.AppearanceItemCaption.Options.UseFont = True
        Me.lcgDadosContatos.CaptionImage = CType(resources.GetObject("lcgDadosContatos.CaptionImage"), System.Drawing.Image)
        Me.lcgDadosContatos.CustomizationFormText = "lcgDadosContatos"
        Me.lcgDadosContatos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNome, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.lcitxtDDDContato, Me.lcitxtTelefoneContato, Me.LayoutControlItem9})
        Me.lcgDadosContatos.Location = New System.Drawing.Point(0, 0)
        Me.lcgDadosContatos.Name = "lcgDadosContatos"
        Me.lcgDadosContatos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgDadosContatos.Size = New System.Drawing.Size(574, 111)
        Me.lcgDadosContatos.Text = "Contatos"
        '
        'lciNome
        '
        Me.lciNome.Control = Me.txtNomeContato
        Me.lciNome.CustomizationFormText = "Nome"
        Me.lciNome.Location = New System.Drawing.Point(0, 0)
        Me.lciNome.Name = "lciNome"
        Me.lciNome.Size = New System.Drawing.Size(232, 40)
        Me.lciNome.Text = "Nome"
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNome.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cboTipoContato
        Me.LayoutControlItem8.CustomizationFormText = "Cargo Empresa"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(266, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Cargo Empresa"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtRedeSocialContato
        Me.LayoutControlItem12.CustomizationFormText = "Rede Social"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(242, 40)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(244, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Rede Social"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnLimparContatos
        Me.LayoutControlItem13.CustomizationFormText = " "
        Me.LayoutControlItem13.Location = New System.Drawing.Point(486, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = " "
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnGravarContato
        Me.LayoutControlItem14.CustomizationFormText = " "
        Me.LayoutControlItem14.Location = New System.Drawing.Point(522, 40)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(46, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = " "
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtRamalContato
        Me.LayoutControlItem4.CustomizationFormText = "Ramal"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(524, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Ramal"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtidContato
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(232, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(34, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(34, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(34, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtEmailContato
        Me.LayoutControlItem11.CustomizationFormText = "E-mail"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(242, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(242, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(242, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "E-mail"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtDDDContato
        '
        Me.lcitxtDDDContato.Control = Me.txtDDDContato
        Me.lcitxtDDDContato.CustomizationFormText = "LayoutControlItem15"
        Me.lcitxtDDDContato.Location = New System.Drawing.Point(396, 0)
        Me.lcitxtDDDContato.MaxSize = New System.Drawing.Size(44, 40)
        Me.lcitxtDDDContato.MinSize = New System.Drawing.Size(44, 40)
        Me.lcitxtDDDContato.Name = "lcitxtDDDContato"
        Me.lcitxtDDDContato.Size = New System.Drawing.Size(44, 40)
        Me.lcitxtDDDContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtDDDContato.Text = "DDD"
        Me.lcitxtDDDContato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtDDDContato.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtTelefoneContato
        '
        Me.lcitxtTelefoneContato.Control = Me.txtTelefoneContato
        Me.lcitxtTelefoneContato.CustomizationFormText = "LayoutControlItem16"
        Me.lcitxtTelefoneContato.Location = New System.Drawing.Point(440, 0)
        Me.lcitxtTelefoneContato.MaxSize = New System.Drawing.Size(84, 40)
        Me.lcitxtTelefoneContato.MinSize = New System.Drawing.Size(84, 40)
        Me.lcitxtTelefoneContato.Name = "lcitxtTelefoneContato"
        Me.lcitxtTelefoneContato.Size = New System.Drawing.Size(84, 40)
        Me.lcitxtTelefoneContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtTelefoneContato.Text = "Telefone"
        Me.lcitxtTelefoneContato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtTelefoneContato.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnCargoEmpresa
        Me.LayoutControlItem9.CustomizationFormText = " "
        Me.LayoutControlItem9.Location = New System.Drawing.Point(360, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = " "
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.CaptionImage = CType(resources.GetObject("LayoutControlGroup6.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup6.CustomizationFormText = "Dados Financeiros"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 346)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(574, 102)
        Me.LayoutControlGroup6.Text = "Dados Financeiros"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup7.CustomizationFormText = "Planos"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtPlano1, Me.lcitxtPlano2, Me.lcitxtPlano3, Me.lcitxtPlano4, Me.LayoutControlItem22})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(568, 71)
        Me.LayoutControlGroup7.Text = "Planos"
        '
        'lcitxtPlano1
        '
        Me.lcitxtPlano1.Control = Me.txtPlano1
        Me.lcitxtPlano1.CustomizationFormText = "Plano 1"
        Me.lcitxtPlano1.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtPlano1.MaxSize = New System.Drawing.Size(129, 0)
        Me.lcitxtPlano1.MinSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano1.Name = "lcitxtPlano1"
        Me.lcitxtPlano1.Size = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtPlano1.Text = "Plano 1 (F2 - Cons.)"
        Me.lcitxtPlano1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtPlano1.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtPlano2
        '
        Me.lcitxtPlano2.Control = Me.txtPlano2
        Me.lcitxtPlano2.CustomizationFormText = "Plano 2"
        Me.lcitxtPlano2.Location = New System.Drawing.Point(129, 0)
        Me.lcitxtPlano2.MaxSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano2.MinSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano2.Name = "lcitxtPlano2"
        Me.lcitxtPlano2.Size = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtPlano2.Text = "Plano 2"
        Me.lcitxtPlano2.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtPlano2.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtPlano3
        '
        Me.lcitxtPlano3.Control = Me.txtPlano3
        Me.lcitxtPlano3.CustomizationFormText = "Plano 3"
        Me.lcitxtPlano3.Location = New System.Drawing.Point(258, 0)
        Me.lcitxtPlano3.MaxSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano3.MinSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano3.Name = "lcitxtPlano3"
        Me.lcitxtPlano3.Size = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtPlano3.Text = "Plano 3"
        Me.lcitxtPlano3.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtPlano3.TextSize = New System.Drawing.Size(108, 13)
        '
        'lcitxtPlano4
        '
        Me.lcitxtPlano4.Control = Me.txtPlano4
        Me.lcitxtPlano4.CustomizationFormText = "Plano 4"
        Me.lcitxtPlano4.Location = New System.Drawing.Point(387, 0)
        Me.lcitxtPlano4.MaxSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano4.MinSize = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano4.Name = "lcitxtPlano4"
        Me.lcitxtPlano4.Size = New System.Drawing.Size(129, 40)
        Me.lcitxtPlano4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtPlano4.Text = "Plano 4"
        Me.lcitxtPlano4.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtPlano4.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnLimpar
        Me.LayoutControlItem22.CustomizationFormText = " "
        Me.LayoutControlItem22.Location = New System.Drawing.Point(516, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(46, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = " "
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(108, 13)
        '
        'aba_HistoricoExcluido
        '
        Me.aba_HistoricoExcluido.Controls.Add(Me.grdControlHistorico)
        Me.aba_HistoricoExcluido.Image = CType(resources.GetObject("aba_HistoricoExcluido.Image"), System.Drawing.Image)
        Me.aba_HistoricoExcluido.Name = "aba_HistoricoExcluido"
        Me.aba_HistoricoExcluido.Size = New System.Drawing.Size(574, 448)
        Me.aba_HistoricoExcluido.Text = "Historico / Excluido"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.rcRevenda
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(574, 448)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'txtPalavraPesquisa
        '
        Me.txtPalavraPesquisa.Location = New System.Drawing.Point(698, 46)
        Me.txtPalavraPesquisa.MenuManager = Me.rcRevenda
        Me.txtPalavraPesquisa.Name = "txtPalavraPesquisa"
        Me.txtPalavraPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPalavraPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPalavraPesquisa.Size = New System.Drawing.Size(233, 20)
        Me.txtPalavraPesquisa.StyleController = Me.lcRevenda
        Me.txtPalavraPesquisa.TabIndex = 42
        '
        'btnPesquisarRevenda
        '
        Me.btnPesquisarRevenda.Image = CType(resources.GetObject("btnPesquisarRevenda.Image"), System.Drawing.Image)
        Me.btnPesquisarRevenda.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPesquisarRevenda.Location = New System.Drawing.Point(971, 46)
        Me.btnPesquisarRevenda.Name = "btnPesquisarRevenda"
        Me.btnPesquisarRevenda.Size = New System.Drawing.Size(32, 20)
        Me.btnPesquisarRevenda.StyleController = Me.lcRevenda
        Me.btnPesquisarRevenda.TabIndex = 44
        '
        'btnLimparPesquisa
        '
        Me.btnLimparPesquisa.Image = CType(resources.GetObject("btnLimparPesquisa.Image"), System.Drawing.Image)
        Me.btnLimparPesquisa.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLimparPesquisa.Location = New System.Drawing.Point(935, 46)
        Me.btnLimparPesquisa.Name = "btnLimparPesquisa"
        Me.btnLimparPesquisa.Size = New System.Drawing.Size(32, 20)
        Me.btnLimparPesquisa.StyleController = Me.lcRevenda
        Me.btnLimparPesquisa.TabIndex = 43
        '
        'grdControlRevendas
        '
        Me.grdControlRevendas.Location = New System.Drawing.Point(585, 70)
        Me.grdControlRevendas.MainView = Me.grdViewRevendas
        Me.grdControlRevendas.MenuManager = Me.rcRevenda
        Me.grdControlRevendas.Name = "grdControlRevendas"
        Me.grdControlRevendas.Size = New System.Drawing.Size(418, 404)
        Me.grdControlRevendas.TabIndex = 45
        Me.grdControlRevendas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRevendas})
        '
        'grdViewRevendas
        '
        Me.grdViewRevendas.GridControl = Me.grdControlRevendas
        Me.grdViewRevendas.Name = "grdViewRevendas"
        '
        'lcgRevenda
        '
        Me.lcgRevenda.CustomizationFormText = "lcgRevenda"
        Me.lcgRevenda.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRevenda.GroupBordersVisible = False
        Me.lcgRevenda.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgRevendas, Me.lciTabRevenda})
        Me.lcgRevenda.Location = New System.Drawing.Point(0, 0)
        Me.lcgRevenda.Name = "lcgRevenda"
        Me.lcgRevenda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRevenda.Size = New System.Drawing.Size(1008, 479)
        Me.lcgRevenda.Text = "lcgRevenda"
        Me.lcgRevenda.TextVisible = False
        '
        'lcgRevendas
        '
        Me.lcgRevendas.CaptionImage = CType(resources.GetObject("lcgRevendas.CaptionImage"), System.Drawing.Image)
        Me.lcgRevendas.CustomizationFormText = "Procura Revendas"
        Me.lcgRevendas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.lcgRevendas.Location = New System.Drawing.Point(580, 0)
        Me.lcgRevendas.Name = "lcgRevendas"
        Me.lcgRevendas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRevendas.Size = New System.Drawing.Size(428, 479)
        Me.lcgRevendas.Text = "Procura Revendas"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlRevendas
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(422, 408)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnLimparPesquisa
        Me.LayoutControlItem2.CustomizationFormText = " "
        Me.LayoutControlItem2.Location = New System.Drawing.Point(350, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = " "
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnPesquisarRevenda
        Me.LayoutControlItem3.CustomizationFormText = " "
        Me.LayoutControlItem3.Location = New System.Drawing.Point(386, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = " "
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtPalavraPesquisa
        Me.LayoutControlItem5.CustomizationFormText = "Digite sua procura"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(113, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(237, 40)
        Me.LayoutControlItem5.Text = "Digite sua procura"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.cboOpcao
        Me.LayoutControlItem6.CustomizationFormText = "Opções"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem6.Text = "Opções"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(103, 13)
        '
        'lciTabRevenda
        '
        Me.lciTabRevenda.Control = Me.tabControlRevenda
        Me.lciTabRevenda.CustomizationFormText = "lciTabRevenda"
        Me.lciTabRevenda.Location = New System.Drawing.Point(0, 0)
        Me.lciTabRevenda.MaxSize = New System.Drawing.Size(580, 0)
        Me.lciTabRevenda.MinSize = New System.Drawing.Size(580, 40)
        Me.lciTabRevenda.Name = "lciTabRevenda"
        Me.lciTabRevenda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTabRevenda.Size = New System.Drawing.Size(580, 479)
        Me.lciTabRevenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabRevenda.Text = "lciTabRevenda"
        Me.lciTabRevenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabRevenda.TextToControlDistance = 0
        Me.lciTabRevenda.TextVisible = False
        '
        'layoutControlItemtxtTelefone
        '
        Me.layoutControlItemtxtTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtTelefone.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtTelefone.CustomizationFormText = "txtTelefone"
        Me.layoutControlItemtxtTelefone.Location = New System.Drawing.Point(136, 40)
        Me.layoutControlItemtxtTelefone.MaxSize = New System.Drawing.Size(75, 40)
        Me.layoutControlItemtxtTelefone.MinSize = New System.Drawing.Size(75, 40)
        Me.layoutControlItemtxtTelefone.Name = "layoutControlItemtxtTelefone"
        Me.layoutControlItemtxtTelefone.Size = New System.Drawing.Size(75, 40)
        Me.layoutControlItemtxtTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtTelefone.Text = "Telefone*"
        Me.layoutControlItemtxtTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtTelefone.TextSize = New System.Drawing.Size(155, 13)
        Me.layoutControlItemtxtTelefone.TextToControlDistance = 5
        '
        'layoutControlItemtxtSite
        '
        Me.layoutControlItemtxtSite.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtSite.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtSite.CustomizationFormText = "txtSite"
        Me.layoutControlItemtxtSite.Location = New System.Drawing.Point(211, 40)
        Me.layoutControlItemtxtSite.MaxSize = New System.Drawing.Size(0, 40)
        Me.layoutControlItemtxtSite.MinSize = New System.Drawing.Size(54, 40)
        Me.layoutControlItemtxtSite.Name = "layoutControlItemtxtSite"
        Me.layoutControlItemtxtSite.Size = New System.Drawing.Size(214, 40)
        Me.layoutControlItemtxtSite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtSite.Text = "Site"
        Me.layoutControlItemtxtSite.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtSite.TextSize = New System.Drawing.Size(155, 13)
        Me.layoutControlItemtxtSite.TextToControlDistance = 5
        '
        'layoutControlItemtxtDDD
        '
        Me.layoutControlItemtxtDDD.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtDDD.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtDDD.CustomizationFormText = "txtDDD"
        Me.layoutControlItemtxtDDD.Location = New System.Drawing.Point(102, 40)
        Me.layoutControlItemtxtDDD.MaxSize = New System.Drawing.Size(34, 40)
        Me.layoutControlItemtxtDDD.MinSize = New System.Drawing.Size(34, 40)
        Me.layoutControlItemtxtDDD.Name = "layoutControlItemtxtDDD"
        Me.layoutControlItemtxtDDD.Size = New System.Drawing.Size(34, 40)
        Me.layoutControlItemtxtDDD.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDDD.Text = "DDD*"
        Me.layoutControlItemtxtDDD.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDDD.TextSize = New System.Drawing.Size(155, 13)
        Me.layoutControlItemtxtDDD.TextToControlDistance = 5
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_revenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 619)
        Me.Controls.Add(Me.lcRevenda)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcRevenda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 657)
        Me.Name = "frm_revenda"
        Me.Text = "Cadastro Revenda"
        CType(Me.rcRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRevenda.ResumeLayout(False)
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlRevenda.ResumeLayout(False)
        Me.aba_DadosGerais.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDDCelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTabelaPreco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesativado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFantasia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoRevenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCodigoRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtTipoEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtRazao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtDDD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcicboTabelaPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcibtnTabelaPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtDDDCelular, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCelular, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcichkDesativado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgEnderecoRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCEP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtNumero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtBairro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcicboEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcilblLatLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtInscricaoEstadual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtInscricaoMunicipal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_Contatos.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDDContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtidContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDadosContatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtDDDContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtTelefoneContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_HistoricoExcluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPalavraPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRevendas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRevendas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRevendas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDDD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
