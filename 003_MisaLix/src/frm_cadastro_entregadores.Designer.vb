Partial Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_entregadores))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSenha = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar2 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonStatusBar3 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grpDadosPessoais = New DevExpress.XtraEditors.GroupControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblObservacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblCodigoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblCNHEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCNHEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPFEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCPFEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblRgEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtRGEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblSobreNomeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtSobreNomeEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.grpEndereco = New DevExpress.XtraEditors.GroupControl()
        Me.cboEstadoEntregador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCEPEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCEPEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblEnderecoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblComplementoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtComplementoEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblEstadoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblCidadeEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtBairroEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblBairroEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCidadeEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtEnderecoEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.grpContato = New DevExpress.XtraEditors.GroupControl()
        Me.lblRamalContato = New DevExpress.XtraEditors.LabelControl()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdContato = New DevExpress.XtraEditors.TextEdit()
        Me.lblRedeSocial = New DevExpress.XtraEditors.LabelControl()
        Me.txtRedeSocial = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnImprimirContato = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdicionarContato = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDDContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtDDContatoEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.lblTipoContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefoneContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmailContatoEntregador = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelefoneEntregador = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlContatosEntregadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatosEntregadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlEntregadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEntregadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lcEntragadores = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgEntregadores = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaEntregadores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDadosPessoais = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciContato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListaContatos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDadosPessoais, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDadosPessoais.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNHEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPFEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRGEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSobreNomeEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEndereco.SuspendLayout()
        CType(Me.cboEstadoEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCEPEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplementoEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairroEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidadeEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnderecoEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpContato.SuspendLayout()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDContatoEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneEntregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContatosEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatosEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcEntragadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcEntragadores.SuspendLayout()
        CType(Me.lcgEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaEntregadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDadosPessoais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grip
        Me.RibbonControl1.AllowCustomization = True
        Me.RibbonControl1.AllowDrop = True
        Me.RibbonControl1.AllowKeyTips = False
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnSenha, Me.btnImprimir, Me.BarButtonItem6, Me.btnSair, Me.BarStaticItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsCustomizationForm.AllowEditBarItemPopups = True
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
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
        'btnSenha
        '
        Me.btnSenha.Caption = "Senha"
        Me.btnSenha.Glyph = CType(resources.GetObject("btnSenha.Glyph"), System.Drawing.Image)
        Me.btnSenha.Id = 4
        Me.btnSenha.LargeGlyph = My.Resources.Resources.password48x48
        Me.btnSenha.Name = "btnSenha"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 5
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Voltar"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.LargeGlyph = CType(resources.GetObject("BarButtonItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar (ESC)"
        Me.btnSair.Glyph = CType(resources.GetObject("btnSair.Glyph"), System.Drawing.Image)
        Me.btnSair.Id = 7
        Me.btnSair.LargeGlyph = CType(resources.GetObject("btnSair.LargeGlyph"), System.Drawing.Image)
        Me.btnSair.Name = "btnSair"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6})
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
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnSenha)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnSair)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar2
        '
        Me.RibbonStatusBar2.Location = New System.Drawing.Point(0, 741)
        Me.RibbonStatusBar2.Name = "RibbonStatusBar2"
        Me.RibbonStatusBar2.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar2.Size = New System.Drawing.Size(1011, 25)
        '
        'RibbonStatusBar3
        '
        Me.RibbonStatusBar3.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar3.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar3.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar3.Name = "RibbonStatusBar3"
        Me.RibbonStatusBar3.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar3.Size = New System.Drawing.Size(1008, 25)
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 741)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1011, 25)
        '
        'grpDadosPessoais
        '
        Me.grpDadosPessoais.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grpDadosPessoais.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpDadosPessoais.Appearance.Options.UseFont = True
        Me.grpDadosPessoais.CaptionImage = CType(resources.GetObject("grpDadosPessoais.CaptionImage"), System.Drawing.Image)
        Me.grpDadosPessoais.Controls.Add(Me.txtObservacao)
        Me.grpDadosPessoais.Controls.Add(Me.lblObservacao)
        Me.grpDadosPessoais.Controls.Add(Me.lblNomeEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtNomeEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.lblCodigoEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtCodigoEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.lblCNHEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtCNHEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.lblCPFEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtCPFEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.lblRgEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtRGEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.lblSobreNomeEntregador)
        Me.grpDadosPessoais.Controls.Add(Me.txtSobreNomeEntregador)
        Me.grpDadosPessoais.Location = New System.Drawing.Point(2, 2)
        Me.grpDadosPessoais.LookAndFeel.SkinName = "Coffee"
        Me.grpDadosPessoais.Name = "grpDadosPessoais"
        Me.grpDadosPessoais.Size = New System.Drawing.Size(565, 165)
        Me.grpDadosPessoais.TabIndex = 0
        Me.grpDadosPessoais.Text = "Dados Pessoais"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 123)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(553, 35)
        Me.txtObservacao.TabIndex = 7
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'lblObservacao
        '
        Me.lblObservacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblObservacao.Location = New System.Drawing.Point(5, 106)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacao.TabIndex = 14
        Me.lblObservacao.Text = "Observação"
        '
        'lblNomeEntregador
        '
        Me.lblNomeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNomeEntregador.Location = New System.Drawing.Point(71, 24)
        Me.lblNomeEntregador.Name = "lblNomeEntregador"
        Me.lblNomeEntregador.Size = New System.Drawing.Size(39, 13)
        Me.lblNomeEntregador.TabIndex = 13
        Me.lblNomeEntregador.Text = "Nome*"
        '
        'txtNomeEntregador
        '
        Me.txtNomeEntregador.EnterMoveNextControl = True
        Me.txtNomeEntregador.Location = New System.Drawing.Point(71, 41)
        Me.txtNomeEntregador.MenuManager = Me.RibbonControl1
        Me.txtNomeEntregador.Name = "txtNomeEntregador"
        Me.txtNomeEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeEntregador.Properties.MaxLength = 100
        Me.txtNomeEntregador.Size = New System.Drawing.Size(117, 20)
        Me.txtNomeEntregador.TabIndex = 2
        '
        'lblCodigoEntregador
        '
        Me.lblCodigoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCodigoEntregador.Location = New System.Drawing.Point(5, 24)
        Me.lblCodigoEntregador.Name = "lblCodigoEntregador"
        Me.lblCodigoEntregador.Size = New System.Drawing.Size(45, 13)
        Me.lblCodigoEntregador.TabIndex = 11
        Me.lblCodigoEntregador.Text = "Código*"
        '
        'txtCodigoEntregador
        '
        Me.txtCodigoEntregador.EditValue = ""
        Me.txtCodigoEntregador.EnterMoveNextControl = True
        Me.txtCodigoEntregador.Location = New System.Drawing.Point(5, 41)
        Me.txtCodigoEntregador.MenuManager = Me.RibbonControl1
        Me.txtCodigoEntregador.Name = "txtCodigoEntregador"
        Me.txtCodigoEntregador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCodigoEntregador.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoEntregador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigoEntregador.Properties.MaxLength = 7
        Me.txtCodigoEntregador.Size = New System.Drawing.Size(62, 20)
        Me.txtCodigoEntregador.TabIndex = 1
        '
        'lblCNHEntregador
        '
        Me.lblCNHEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCNHEntregador.Location = New System.Drawing.Point(212, 67)
        Me.lblCNHEntregador.Name = "lblCNHEntregador"
        Me.lblCNHEntregador.Size = New System.Drawing.Size(22, 13)
        Me.lblCNHEntregador.TabIndex = 9
        Me.lblCNHEntregador.Text = "CNH"
        '
        'txtCNHEntregador
        '
        Me.txtCNHEntregador.EnterMoveNextControl = True
        Me.txtCNHEntregador.Location = New System.Drawing.Point(212, 82)
        Me.txtCNHEntregador.MenuManager = Me.RibbonControl1
        Me.txtCNHEntregador.Name = "txtCNHEntregador"
        Me.txtCNHEntregador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCNHEntregador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCNHEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCNHEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCNHEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCNHEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCNHEntregador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCNHEntregador.Properties.MaxLength = 14
        Me.txtCNHEntregador.Size = New System.Drawing.Size(346, 20)
        Me.txtCNHEntregador.TabIndex = 6
        '
        'lblCPFEntregador
        '
        Me.lblCPFEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCPFEntregador.Location = New System.Drawing.Point(5, 65)
        Me.lblCPFEntregador.Name = "lblCPFEntregador"
        Me.lblCPFEntregador.Size = New System.Drawing.Size(20, 13)
        Me.lblCPFEntregador.TabIndex = 7
        Me.lblCPFEntregador.Text = "CPF"
        '
        'txtCPFEntregador
        '
        Me.txtCPFEntregador.EditValue = ""
        Me.txtCPFEntregador.EnterMoveNextControl = True
        Me.txtCPFEntregador.Location = New System.Drawing.Point(5, 82)
        Me.txtCPFEntregador.MenuManager = Me.RibbonControl1
        Me.txtCPFEntregador.Name = "txtCPFEntregador"
        Me.txtCPFEntregador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCPFEntregador.Properties.Appearance.Options.UseFont = True
        Me.txtCPFEntregador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCPFEntregador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCPFEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCPFEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCPFEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCPFEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCPFEntregador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCPFEntregador.Properties.MaxLength = 14
        Me.txtCPFEntregador.Size = New System.Drawing.Size(99, 20)
        Me.txtCPFEntregador.TabIndex = 4
        '
        'lblRgEntregador
        '
        Me.lblRgEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRgEntregador.Location = New System.Drawing.Point(108, 67)
        Me.lblRgEntregador.Name = "lblRgEntregador"
        Me.lblRgEntregador.Size = New System.Drawing.Size(15, 13)
        Me.lblRgEntregador.TabIndex = 5
        Me.lblRgEntregador.Text = "Rg"
        '
        'txtRGEntregador
        '
        Me.txtRGEntregador.EnterMoveNextControl = True
        Me.txtRGEntregador.Location = New System.Drawing.Point(108, 82)
        Me.txtRGEntregador.MenuManager = Me.RibbonControl1
        Me.txtRGEntregador.Name = "txtRGEntregador"
        Me.txtRGEntregador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRGEntregador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRGEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRGEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRGEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRGEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRGEntregador.Properties.MaxLength = 12
        Me.txtRGEntregador.Size = New System.Drawing.Size(100, 20)
        Me.txtRGEntregador.TabIndex = 5
        '
        'lblSobreNomeEntregador
        '
        Me.lblSobreNomeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSobreNomeEntregador.Location = New System.Drawing.Point(192, 24)
        Me.lblSobreNomeEntregador.Name = "lblSobreNomeEntregador"
        Me.lblSobreNomeEntregador.Size = New System.Drawing.Size(72, 13)
        Me.lblSobreNomeEntregador.TabIndex = 3
        Me.lblSobreNomeEntregador.Text = "SobreNome*"
        '
        'txtSobreNomeEntregador
        '
        Me.txtSobreNomeEntregador.EnterMoveNextControl = True
        Me.txtSobreNomeEntregador.Location = New System.Drawing.Point(192, 41)
        Me.txtSobreNomeEntregador.MenuManager = Me.RibbonControl1
        Me.txtSobreNomeEntregador.Name = "txtSobreNomeEntregador"
        Me.txtSobreNomeEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSobreNomeEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSobreNomeEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSobreNomeEntregador.Properties.MaxLength = 100
        Me.txtSobreNomeEntregador.Size = New System.Drawing.Size(366, 20)
        Me.txtSobreNomeEntregador.TabIndex = 3
        '
        'grpEndereco
        '
        Me.grpEndereco.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grpEndereco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpEndereco.Appearance.Options.UseFont = True
        Me.grpEndereco.CaptionImage = CType(resources.GetObject("grpEndereco.CaptionImage"), System.Drawing.Image)
        Me.grpEndereco.Controls.Add(Me.cboEstadoEntregador)
        Me.grpEndereco.Controls.Add(Me.lblCEPEntregador)
        Me.grpEndereco.Controls.Add(Me.txtCEPEntregador)
        Me.grpEndereco.Controls.Add(Me.lblEnderecoEntregador)
        Me.grpEndereco.Controls.Add(Me.txtNumeroEntregador)
        Me.grpEndereco.Controls.Add(Me.lblComplementoEntregador)
        Me.grpEndereco.Controls.Add(Me.txtComplementoEntregador)
        Me.grpEndereco.Controls.Add(Me.lblEstadoEntregador)
        Me.grpEndereco.Controls.Add(Me.lblCidadeEntregador)
        Me.grpEndereco.Controls.Add(Me.txtBairroEntregador)
        Me.grpEndereco.Controls.Add(Me.lblBairroEntregador)
        Me.grpEndereco.Controls.Add(Me.txtCidadeEntregador)
        Me.grpEndereco.Controls.Add(Me.lblNumeroEntregador)
        Me.grpEndereco.Controls.Add(Me.txtEnderecoEntregador)
        Me.grpEndereco.Location = New System.Drawing.Point(2, 171)
        Me.grpEndereco.LookAndFeel.SkinName = "Coffee"
        Me.grpEndereco.Name = "grpEndereco"
        Me.grpEndereco.Size = New System.Drawing.Size(565, 112)
        Me.grpEndereco.TabIndex = 8
        Me.grpEndereco.Text = "Endereço"
        '
        'cboEstadoEntregador
        '
        Me.cboEstadoEntregador.EnterMoveNextControl = True
        Me.cboEstadoEntregador.Location = New System.Drawing.Point(498, 88)
        Me.cboEstadoEntregador.MenuManager = Me.RibbonControl1
        Me.cboEstadoEntregador.Name = "cboEstadoEntregador"
        Me.cboEstadoEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstadoEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstadoEntregador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoEntregador.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cboEstadoEntregador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEstadoEntregador.Size = New System.Drawing.Size(60, 20)
        Me.cboEstadoEntregador.TabIndex = 15
        '
        'lblCEPEntregador
        '
        Me.lblCEPEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCEPEntregador.Location = New System.Drawing.Point(8, 27)
        Me.lblCEPEntregador.Name = "lblCEPEntregador"
        Me.lblCEPEntregador.Size = New System.Drawing.Size(21, 13)
        Me.lblCEPEntregador.TabIndex = 25
        Me.lblCEPEntregador.Text = "Cep"
        '
        'txtCEPEntregador
        '
        Me.txtCEPEntregador.EditValue = ""
        Me.txtCEPEntregador.EnterMoveNextControl = True
        Me.txtCEPEntregador.Location = New System.Drawing.Point(6, 47)
        Me.txtCEPEntregador.MenuManager = Me.RibbonControl1
        Me.txtCEPEntregador.Name = "txtCEPEntregador"
        Me.txtCEPEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCEPEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCEPEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCEPEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEPEntregador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEPEntregador.Properties.MaxLength = 8
        Me.txtCEPEntregador.Size = New System.Drawing.Size(61, 20)
        Me.txtCEPEntregador.TabIndex = 9
        '
        'lblEnderecoEntregador
        '
        Me.lblEnderecoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEnderecoEntregador.Location = New System.Drawing.Point(73, 27)
        Me.lblEnderecoEntregador.Name = "lblEnderecoEntregador"
        Me.lblEnderecoEntregador.Size = New System.Drawing.Size(52, 13)
        Me.lblEnderecoEntregador.TabIndex = 23
        Me.lblEnderecoEntregador.Text = "Endereço"
        '
        'txtNumeroEntregador
        '
        Me.txtNumeroEntregador.EditValue = ""
        Me.txtNumeroEntregador.EnterMoveNextControl = True
        Me.txtNumeroEntregador.Location = New System.Drawing.Point(273, 47)
        Me.txtNumeroEntregador.MenuManager = Me.RibbonControl1
        Me.txtNumeroEntregador.Name = "txtNumeroEntregador"
        Me.txtNumeroEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumeroEntregador.Properties.DisplayFormat.FormatString = "999999"
        Me.txtNumeroEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumeroEntregador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumeroEntregador.Properties.MaxLength = 6
        Me.txtNumeroEntregador.Size = New System.Drawing.Size(41, 20)
        Me.txtNumeroEntregador.TabIndex = 11
        '
        'lblComplementoEntregador
        '
        Me.lblComplementoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblComplementoEntregador.Location = New System.Drawing.Point(324, 27)
        Me.lblComplementoEntregador.Name = "lblComplementoEntregador"
        Me.lblComplementoEntregador.Size = New System.Drawing.Size(79, 13)
        Me.lblComplementoEntregador.TabIndex = 21
        Me.lblComplementoEntregador.Text = "Complemento"
        '
        'txtComplementoEntregador
        '
        Me.txtComplementoEntregador.EditValue = ""
        Me.txtComplementoEntregador.EnterMoveNextControl = True
        Me.txtComplementoEntregador.Location = New System.Drawing.Point(318, 47)
        Me.txtComplementoEntregador.MenuManager = Me.RibbonControl1
        Me.txtComplementoEntregador.Name = "txtComplementoEntregador"
        Me.txtComplementoEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplementoEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplementoEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplementoEntregador.Properties.MaxLength = 100
        Me.txtComplementoEntregador.Size = New System.Drawing.Size(238, 20)
        Me.txtComplementoEntregador.TabIndex = 12
        '
        'lblEstadoEntregador
        '
        Me.lblEstadoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEstadoEntregador.Location = New System.Drawing.Point(498, 71)
        Me.lblEstadoEntregador.Name = "lblEstadoEntregador"
        Me.lblEstadoEntregador.Size = New System.Drawing.Size(38, 13)
        Me.lblEstadoEntregador.TabIndex = 19
        Me.lblEstadoEntregador.Text = "Estado"
        '
        'lblCidadeEntregador
        '
        Me.lblCidadeEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCidadeEntregador.Location = New System.Drawing.Point(287, 71)
        Me.lblCidadeEntregador.Name = "lblCidadeEntregador"
        Me.lblCidadeEntregador.Size = New System.Drawing.Size(38, 13)
        Me.lblCidadeEntregador.TabIndex = 17
        Me.lblCidadeEntregador.Text = "Cidade"
        '
        'txtBairroEntregador
        '
        Me.txtBairroEntregador.EditValue = ""
        Me.txtBairroEntregador.EnterMoveNextControl = True
        Me.txtBairroEntregador.Location = New System.Drawing.Point(6, 88)
        Me.txtBairroEntregador.MenuManager = Me.RibbonControl1
        Me.txtBairroEntregador.Name = "txtBairroEntregador"
        Me.txtBairroEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairroEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairroEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBairroEntregador.Size = New System.Drawing.Size(277, 20)
        Me.txtBairroEntregador.TabIndex = 13
        '
        'lblBairroEntregador
        '
        Me.lblBairroEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBairroEntregador.Location = New System.Drawing.Point(6, 71)
        Me.lblBairroEntregador.Name = "lblBairroEntregador"
        Me.lblBairroEntregador.Size = New System.Drawing.Size(34, 13)
        Me.lblBairroEntregador.TabIndex = 15
        Me.lblBairroEntregador.Text = "Bairro"
        '
        'txtCidadeEntregador
        '
        Me.txtCidadeEntregador.EditValue = ""
        Me.txtCidadeEntregador.EnterMoveNextControl = True
        Me.txtCidadeEntregador.Location = New System.Drawing.Point(287, 88)
        Me.txtCidadeEntregador.MenuManager = Me.RibbonControl1
        Me.txtCidadeEntregador.Name = "txtCidadeEntregador"
        Me.txtCidadeEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidadeEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidadeEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCidadeEntregador.Size = New System.Drawing.Size(207, 20)
        Me.txtCidadeEntregador.TabIndex = 14
        '
        'lblNumeroEntregador
        '
        Me.lblNumeroEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroEntregador.Location = New System.Drawing.Point(277, 27)
        Me.lblNumeroEntregador.Name = "lblNumeroEntregador"
        Me.lblNumeroEntregador.Size = New System.Drawing.Size(13, 13)
        Me.lblNumeroEntregador.TabIndex = 13
        Me.lblNumeroEntregador.Text = "Nº"
        '
        'txtEnderecoEntregador
        '
        Me.txtEnderecoEntregador.EditValue = ""
        Me.txtEnderecoEntregador.EnterMoveNextControl = True
        Me.txtEnderecoEntregador.Location = New System.Drawing.Point(71, 47)
        Me.txtEnderecoEntregador.MenuManager = Me.RibbonControl1
        Me.txtEnderecoEntregador.Name = "txtEnderecoEntregador"
        Me.txtEnderecoEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEnderecoEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEnderecoEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEnderecoEntregador.Properties.MaxLength = 100
        Me.txtEnderecoEntregador.Size = New System.Drawing.Size(198, 20)
        Me.txtEnderecoEntregador.TabIndex = 10
        '
        'grpContato
        '
        Me.grpContato.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.grpContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpContato.Appearance.Options.UseFont = True
        Me.grpContato.CaptionImage = CType(resources.GetObject("grpContato.CaptionImage"), System.Drawing.Image)
        Me.grpContato.Controls.Add(Me.lblRamalContato)
        Me.grpContato.Controls.Add(Me.txtRamalContato)
        Me.grpContato.Controls.Add(Me.txtIdContato)
        Me.grpContato.Controls.Add(Me.lblRedeSocial)
        Me.grpContato.Controls.Add(Me.txtRedeSocial)
        Me.grpContato.Controls.Add(Me.txtNomeContato)
        Me.grpContato.Controls.Add(Me.LabelControl1)
        Me.grpContato.Controls.Add(Me.cboTipoContato)
        Me.grpContato.Controls.Add(Me.btnImprimirContato)
        Me.grpContato.Controls.Add(Me.btnAdicionarContato)
        Me.grpContato.Controls.Add(Me.lblDDContatoEntregador)
        Me.grpContato.Controls.Add(Me.txtDDContatoEntregador)
        Me.grpContato.Controls.Add(Me.txtEmailEntregador)
        Me.grpContato.Controls.Add(Me.lblTipoContatoEntregador)
        Me.grpContato.Controls.Add(Me.lblTelefoneContatoEntregador)
        Me.grpContato.Controls.Add(Me.lblEmailContatoEntregador)
        Me.grpContato.Controls.Add(Me.txtTelefoneEntregador)
        Me.grpContato.Location = New System.Drawing.Point(2, 287)
        Me.grpContato.LookAndFeel.SkinName = "Coffee"
        Me.grpContato.Name = "grpContato"
        Me.grpContato.Size = New System.Drawing.Size(565, 108)
        Me.grpContato.TabIndex = 16
        Me.grpContato.Text = "Contato"
        '
        'lblRamalContato
        '
        Me.lblRamalContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRamalContato.Location = New System.Drawing.Point(510, 27)
        Me.lblRamalContato.Name = "lblRamalContato"
        Me.lblRamalContato.Size = New System.Drawing.Size(36, 13)
        Me.lblRamalContato.TabIndex = 40
        Me.lblRamalContato.Text = "Ramal"
        '
        'txtRamalContato
        '
        Me.txtRamalContato.EnterMoveNextControl = True
        Me.txtRamalContato.Location = New System.Drawing.Point(510, 44)
        Me.txtRamalContato.MenuManager = Me.RibbonControl1
        Me.txtRamalContato.Name = "txtRamalContato"
        Me.txtRamalContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRamalContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRamalContato.Properties.MaxLength = 5
        Me.txtRamalContato.Size = New System.Drawing.Size(46, 20)
        Me.txtRamalContato.TabIndex = 22
        '
        'txtIdContato
        '
        Me.txtIdContato.Location = New System.Drawing.Point(102, 28)
        Me.txtIdContato.MenuManager = Me.RibbonControl1
        Me.txtIdContato.Name = "txtIdContato"
        Me.txtIdContato.Size = New System.Drawing.Size(109, 20)
        Me.txtIdContato.TabIndex = 17
        Me.txtIdContato.TabStop = False
        Me.txtIdContato.Visible = False
        '
        'lblRedeSocial
        '
        Me.lblRedeSocial.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRedeSocial.Location = New System.Drawing.Point(269, 67)
        Me.lblRedeSocial.Name = "lblRedeSocial"
        Me.lblRedeSocial.Size = New System.Drawing.Size(64, 13)
        Me.lblRedeSocial.TabIndex = 37
        Me.lblRedeSocial.Text = "Rede social"
        '
        'txtRedeSocial
        '
        Me.txtRedeSocial.EnterMoveNextControl = True
        Me.txtRedeSocial.Location = New System.Drawing.Point(270, 83)
        Me.txtRedeSocial.MenuManager = Me.RibbonControl1
        Me.txtRedeSocial.Name = "txtRedeSocial"
        Me.txtRedeSocial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRedeSocial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRedeSocial.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRedeSocial.Size = New System.Drawing.Size(213, 20)
        Me.txtRedeSocial.TabIndex = 24
        '
        'txtNomeContato
        '
        Me.txtNomeContato.EnterMoveNextControl = True
        Me.txtNomeContato.Location = New System.Drawing.Point(8, 44)
        Me.txtNomeContato.MenuManager = Me.RibbonControl1
        Me.txtNomeContato.Name = "txtNomeContato"
        Me.txtNomeContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeContato.Size = New System.Drawing.Size(252, 20)
        Me.txtNomeContato.TabIndex = 18
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(8, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl1.TabIndex = 34
        Me.LabelControl1.Text = "Nome"
        '
        'cboTipoContato
        '
        Me.cboTipoContato.EditValue = ""
        Me.cboTipoContato.EnterMoveNextControl = True
        Me.cboTipoContato.Location = New System.Drawing.Point(264, 44)
        Me.cboTipoContato.MenuManager = Me.RibbonControl1
        Me.cboTipoContato.Name = "cboTipoContato"
        Me.cboTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoContato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoContato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTipoContato.Size = New System.Drawing.Size(132, 20)
        Me.cboTipoContato.TabIndex = 19
        '
        'btnImprimirContato
        '
        Me.btnImprimirContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnImprimirContato.Appearance.Options.UseFont = True
        Me.btnImprimirContato.Image = CType(resources.GetObject("btnImprimirContato.Image"), System.Drawing.Image)
        Me.btnImprimirContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnImprimirContato.Location = New System.Drawing.Point(525, 80)
        Me.btnImprimirContato.Name = "btnImprimirContato"
        Me.btnImprimirContato.Size = New System.Drawing.Size(34, 23)
        Me.btnImprimirContato.TabIndex = 26
        '
        'btnAdicionarContato
        '
        Me.btnAdicionarContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarContato.Appearance.Options.UseFont = True
        Me.btnAdicionarContato.Image = CType(resources.GetObject("btnAdicionarContato.Image"), System.Drawing.Image)
        Me.btnAdicionarContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdicionarContato.Location = New System.Drawing.Point(487, 80)
        Me.btnAdicionarContato.Name = "btnAdicionarContato"
        Me.btnAdicionarContato.Size = New System.Drawing.Size(34, 23)
        Me.btnAdicionarContato.TabIndex = 25
        '
        'lblDDContatoEntregador
        '
        Me.lblDDContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDDContatoEntregador.Location = New System.Drawing.Point(400, 28)
        Me.lblDDContatoEntregador.Name = "lblDDContatoEntregador"
        Me.lblDDContatoEntregador.Size = New System.Drawing.Size(24, 13)
        Me.lblDDContatoEntregador.TabIndex = 33
        Me.lblDDContatoEntregador.Text = "DDD"
        '
        'txtDDContatoEntregador
        '
        Me.txtDDContatoEntregador.EditValue = ""
        Me.txtDDContatoEntregador.EnterMoveNextControl = True
        Me.txtDDContatoEntregador.Location = New System.Drawing.Point(400, 44)
        Me.txtDDContatoEntregador.MenuManager = Me.RibbonControl1
        Me.txtDDContatoEntregador.Name = "txtDDContatoEntregador"
        Me.txtDDContatoEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDContatoEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDContatoEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDDContatoEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDDContatoEntregador.Properties.MaxLength = 3
        Me.txtDDContatoEntregador.Size = New System.Drawing.Size(25, 20)
        Me.txtDDContatoEntregador.TabIndex = 20
        '
        'txtEmailEntregador
        '
        Me.txtEmailEntregador.EditValue = ""
        Me.txtEmailEntregador.EnterMoveNextControl = True
        Me.txtEmailEntregador.Location = New System.Drawing.Point(6, 83)
        Me.txtEmailEntregador.MenuManager = Me.RibbonControl1
        Me.txtEmailEntregador.Name = "txtEmailEntregador"
        Me.txtEmailEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmailEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmailEntregador.Properties.MaxLength = 100
        Me.txtEmailEntregador.Size = New System.Drawing.Size(260, 20)
        Me.txtEmailEntregador.TabIndex = 23
        '
        'lblTipoContatoEntregador
        '
        Me.lblTipoContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTipoContatoEntregador.Location = New System.Drawing.Point(264, 27)
        Me.lblTipoContatoEntregador.Name = "lblTipoContatoEntregador"
        Me.lblTipoContatoEntregador.Size = New System.Drawing.Size(85, 13)
        Me.lblTipoContatoEntregador.TabIndex = 30
        Me.lblTipoContatoEntregador.Text = "Cargo Empresa"
        '
        'lblTelefoneContatoEntregador
        '
        Me.lblTelefoneContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTelefoneContatoEntregador.Location = New System.Drawing.Point(429, 28)
        Me.lblTelefoneContatoEntregador.Name = "lblTelefoneContatoEntregador"
        Me.lblTelefoneContatoEntregador.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefoneContatoEntregador.TabIndex = 28
        Me.lblTelefoneContatoEntregador.Text = "Telefone"
        '
        'lblEmailContatoEntregador
        '
        Me.lblEmailContatoEntregador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEmailContatoEntregador.Location = New System.Drawing.Point(6, 67)
        Me.lblEmailContatoEntregador.Name = "lblEmailContatoEntregador"
        Me.lblEmailContatoEntregador.Size = New System.Drawing.Size(30, 13)
        Me.lblEmailContatoEntregador.TabIndex = 27
        Me.lblEmailContatoEntregador.Text = "Email"
        '
        'txtTelefoneEntregador
        '
        Me.txtTelefoneEntregador.EditValue = ""
        Me.txtTelefoneEntregador.EnterMoveNextControl = True
        Me.txtTelefoneEntregador.Location = New System.Drawing.Point(429, 44)
        Me.txtTelefoneEntregador.MenuManager = Me.RibbonControl1
        Me.txtTelefoneEntregador.Name = "txtTelefoneEntregador"
        Me.txtTelefoneEntregador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTelefoneEntregador.Properties.Appearance.Options.UseFont = True
        Me.txtTelefoneEntregador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefoneEntregador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefoneEntregador.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefoneEntregador.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTelefoneEntregador.Properties.MaxLength = 9
        Me.txtTelefoneEntregador.Size = New System.Drawing.Size(77, 20)
        Me.txtTelefoneEntregador.TabIndex = 21
        '
        'grdControlContatosEntregadores
        '
        Me.grdControlContatosEntregadores.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlContatosEntregadores.Location = New System.Drawing.Point(2, 399)
        Me.grdControlContatosEntregadores.MainView = Me.grdViewContatosEntregadores
        Me.grdControlContatosEntregadores.MenuManager = Me.RibbonControl1
        Me.grdControlContatosEntregadores.Name = "grdControlContatosEntregadores"
        Me.grdControlContatosEntregadores.Size = New System.Drawing.Size(565, 74)
        Me.grdControlContatosEntregadores.TabIndex = 27
        Me.grdControlContatosEntregadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContatosEntregadores})
        '
        'grdViewContatosEntregadores
        '
        Me.grdViewContatosEntregadores.GridControl = Me.grdControlContatosEntregadores
        Me.grdViewContatosEntregadores.Name = "grdViewContatosEntregadores"
        Me.grdViewContatosEntregadores.OptionsView.ShowGroupPanel = False
        '
        'grdControlEntregadores
        '
        Me.grdControlEntregadores.Location = New System.Drawing.Point(571, 2)
        Me.grdControlEntregadores.MainView = Me.grdViewEntregadores
        Me.grdControlEntregadores.MenuManager = Me.RibbonControl1
        Me.grdControlEntregadores.Name = "grdControlEntregadores"
        Me.grdControlEntregadores.Size = New System.Drawing.Size(435, 471)
        Me.grdControlEntregadores.TabIndex = 28
        Me.grdControlEntregadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEntregadores})
        '
        'grdViewEntregadores
        '
        Me.grdViewEntregadores.GridControl = Me.grdControlEntregadores
        Me.grdViewEntregadores.Name = "grdViewEntregadores"
        Me.grdViewEntregadores.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lcEntragadores
        '
        Me.lcEntragadores.AllowCustomizationMenu = False
        Me.lcEntragadores.Controls.Add(Me.grdControlEntregadores)
        Me.lcEntragadores.Controls.Add(Me.grpContato)
        Me.lcEntragadores.Controls.Add(Me.grpDadosPessoais)
        Me.lcEntragadores.Controls.Add(Me.grpEndereco)
        Me.lcEntragadores.Controls.Add(Me.grdControlContatosEntregadores)
        Me.lcEntragadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcEntragadores.Location = New System.Drawing.Point(0, 115)
        Me.lcEntragadores.Name = "lcEntragadores"
        Me.lcEntragadores.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(644, 213, 250, 350)
        Me.lcEntragadores.OptionsFocus.EnableAutoTabOrder = False
        Me.lcEntragadores.Root = Me.lcgEntregadores
        Me.lcEntragadores.Size = New System.Drawing.Size(1008, 475)
        Me.lcEntragadores.TabIndex = 30
        Me.lcEntragadores.Text = "LayoutControl1"
        '
        'lcgEntregadores
        '
        Me.lcgEntregadores.CustomizationFormText = "lcgEntregadores"
        Me.lcgEntregadores.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgEntregadores.GroupBordersVisible = False
        Me.lcgEntregadores.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaEntregadores, Me.lciDadosPessoais, Me.lciEndereco, Me.lciContato, Me.lciListaContatos})
        Me.lcgEntregadores.Location = New System.Drawing.Point(0, 0)
        Me.lcgEntregadores.Name = "lcgEntregadores"
        Me.lcgEntregadores.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgEntregadores.Size = New System.Drawing.Size(1008, 475)
        Me.lcgEntregadores.Text = "lcgEntregadores"
        Me.lcgEntregadores.TextVisible = False
        '
        'lciListaEntregadores
        '
        Me.lciListaEntregadores.Control = Me.grdControlEntregadores
        Me.lciListaEntregadores.CustomizationFormText = "lciListaEntregadores"
        Me.lciListaEntregadores.Location = New System.Drawing.Point(569, 0)
        Me.lciListaEntregadores.MinSize = New System.Drawing.Size(104, 24)
        Me.lciListaEntregadores.Name = "lciListaEntregadores"
        Me.lciListaEntregadores.Size = New System.Drawing.Size(439, 475)
        Me.lciListaEntregadores.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciListaEntregadores.Text = "lciListaEntregadores"
        Me.lciListaEntregadores.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaEntregadores.TextToControlDistance = 0
        Me.lciListaEntregadores.TextVisible = False
        '
        'lciDadosPessoais
        '
        Me.lciDadosPessoais.Control = Me.grpDadosPessoais
        Me.lciDadosPessoais.CustomizationFormText = "lciDadosPessoais"
        Me.lciDadosPessoais.Location = New System.Drawing.Point(0, 0)
        Me.lciDadosPessoais.MaxSize = New System.Drawing.Size(569, 169)
        Me.lciDadosPessoais.MinSize = New System.Drawing.Size(569, 169)
        Me.lciDadosPessoais.Name = "lciDadosPessoais"
        Me.lciDadosPessoais.Size = New System.Drawing.Size(569, 169)
        Me.lciDadosPessoais.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDadosPessoais.Text = "lciDadosPessoais"
        Me.lciDadosPessoais.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDadosPessoais.TextToControlDistance = 0
        Me.lciDadosPessoais.TextVisible = False
        '
        'lciEndereco
        '
        Me.lciEndereco.Control = Me.grpEndereco
        Me.lciEndereco.CustomizationFormText = "lciEndereco"
        Me.lciEndereco.Location = New System.Drawing.Point(0, 169)
        Me.lciEndereco.MaxSize = New System.Drawing.Size(569, 116)
        Me.lciEndereco.MinSize = New System.Drawing.Size(569, 116)
        Me.lciEndereco.Name = "lciEndereco"
        Me.lciEndereco.Size = New System.Drawing.Size(569, 116)
        Me.lciEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEndereco.Text = "lciEndereco"
        Me.lciEndereco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEndereco.TextToControlDistance = 0
        Me.lciEndereco.TextVisible = False
        '
        'lciContato
        '
        Me.lciContato.Control = Me.grpContato
        Me.lciContato.CustomizationFormText = "lciContato"
        Me.lciContato.Location = New System.Drawing.Point(0, 285)
        Me.lciContato.MaxSize = New System.Drawing.Size(569, 112)
        Me.lciContato.MinSize = New System.Drawing.Size(569, 112)
        Me.lciContato.Name = "lciContato"
        Me.lciContato.Size = New System.Drawing.Size(569, 112)
        Me.lciContato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciContato.Text = "lciContato"
        Me.lciContato.TextSize = New System.Drawing.Size(0, 0)
        Me.lciContato.TextToControlDistance = 0
        Me.lciContato.TextVisible = False
        '
        'lciListaContatos
        '
        Me.lciListaContatos.Control = Me.grdControlContatosEntregadores
        Me.lciListaContatos.CustomizationFormText = "lciListaContatos"
        Me.lciListaContatos.Location = New System.Drawing.Point(0, 397)
        Me.lciListaContatos.Name = "lciListaContatos"
        Me.lciListaContatos.Size = New System.Drawing.Size(569, 78)
        Me.lciListaContatos.Text = "lciListaContatos"
        Me.lciListaContatos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaContatos.TextToControlDistance = 0
        Me.lciListaContatos.TextVisible = False
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 2
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_entregadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.lcEntragadores)
        Me.Controls.Add(Me.RibbonStatusBar3)
        Me.Controls.Add(Me.RibbonControl1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_cadastro_entregadores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entregadores"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDadosPessoais, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDadosPessoais.ResumeLayout(False)
        Me.grpDadosPessoais.PerformLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNHEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPFEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRGEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSobreNomeEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEndereco.ResumeLayout(False)
        Me.grpEndereco.PerformLayout()
        CType(Me.cboEstadoEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCEPEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplementoEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBairroEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCidadeEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnderecoEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpContato.ResumeLayout(False)
        Me.grpContato.PerformLayout()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRedeSocial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDDContatoEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefoneEntregador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContatosEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContatosEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcEntragadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcEntragadores.ResumeLayout(False)
        CType(Me.lcgEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaEntregadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDadosPessoais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEndereco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaContatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
