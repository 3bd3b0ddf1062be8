Partial Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ficha_tecnica))
        Dim btnGravarProdutoFichaTecnica As DevExpress.XtraEditors.SimpleButton = New DevExpress.XtraEditors.SimpleButton
        btnGravarProdutoFichaTecnica.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        btnGravarProdutoFichaTecnica.Appearance.Options.UseFont = True
        btnGravarProdutoFichaTecnica.Image = CType(resources.GetObject("btnGravarProdutoFichaTecnica.Image"), System.Drawing.Image)
        btnGravarProdutoFichaTecnica.ImageLocation = DevExpress.XtraEditors.ImageLocation.BottomCenter
        btnGravarProdutoFichaTecnica.Location = New System.Drawing.Point(973, 87)
        btnGravarProdutoFichaTecnica.Name = "btnGravarProdutoFichaTecnica"
        btnGravarProdutoFichaTecnica.Size = New System.Drawing.Size(21, 22)
        btnGravarProdutoFichaTecnica.StyleController = Me.LayoutControl1
        btnGravarProdutoFichaTecnica.TabIndex = 21
        AddHandler btnGravarProdutoFichaTecnica.Click, AddressOf Me.btnGravarProdutoFichaTecnica_Click
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblRendimentoProdutoMaster)
        Me.LayoutControl1.Controls.Add(Me.txtRendimentoReceita)
        Me.LayoutControl1.Controls.Add(btnGravarProdutoFichaTecnica)
        Me.LayoutControl1.Controls.Add(Me.lblQtdProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeVendaProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtQtdInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtUnidadeVendaInsumo)
        Me.LayoutControl1.Controls.Add(Me.lblValorUnitarioProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtValorPerca)
        Me.LayoutControl1.Controls.Add(Me.txtValorUnitarioInsumo)
        Me.LayoutControl1.Controls.Add(Me.lblValorPerca)
        Me.LayoutControl1.Controls.Add(Me.lblFatorProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.rdGroupOpcaoPerca)
        Me.LayoutControl1.Controls.Add(Me.txtFatorInsumo)
        Me.LayoutControl1.Controls.Add(Me.lblOpcaoPerca)
        Me.LayoutControl1.Controls.Add(Me.lblPrecoCompraProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtRendimentoLiquido)
        Me.LayoutControl1.Controls.Add(Me.txtPrecoCompraInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtRendimentoBruto)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeCompraProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.lblRendimentoLiquido)
        Me.LayoutControl1.Controls.Add(Me.txtUnidadeCompraInsumo)
        Me.LayoutControl1.Controls.Add(Me.LblRendimentoBruto)
        Me.LayoutControl1.Controls.Add(Me.lblSubGrupoProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.txtSubGrupoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtValorLiquido)
        Me.LayoutControl1.Controls.Add(Me.lblGrupoProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtGrupoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtPrecoCusto)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.grdControlInsumoProdutoFichaTecnica)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtPrecoVenda)
        Me.LayoutControl1.Controls.Add(Me.lblCodigoProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtGrupoFicha)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProdutoInsumo)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoFicha)
        Me.LayoutControl1.Controls.Add(Me.lblGrupoFichaTecnica)
        Me.LayoutControl1.Controls.Add(Me.lblFichaSubGrupo)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProdutoFicha)
        Me.LayoutControl1.Controls.Add(Me.txtSubGrupoFicha)
        Me.LayoutControl1.Controls.Add(Me.lblCodigoProdutoProducao)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeVendaFichaTecnica)
        Me.LayoutControl1.Controls.Add(Me.txtPrecoVendaFicha)
        Me.LayoutControl1.Controls.Add(Me.txtUnidadeVendaFicha)
        Me.LayoutControl1.Controls.Add(Me.lblPrecoVendaFichaTecnica)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        '
        '
        '
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(463, 450, 375, 398)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 562)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblRendimentoProdutoMaster
        '
        Me.lblRendimentoProdutoMaster.Location = New System.Drawing.Point(901, 24)
        Me.lblRendimentoProdutoMaster.Name = "lblRendimentoProdutoMaster"
        Me.lblRendimentoProdutoMaster.Size = New System.Drawing.Size(96, 13)
        Me.lblRendimentoProdutoMaster.StyleController = Me.LayoutControl1
        Me.lblRendimentoProdutoMaster.TabIndex = 98
        Me.lblRendimentoProdutoMaster.Text = "Rendimento Receita"
        '
        'txtRendimentoReceita
        '
        Me.txtRendimentoReceita.EnterMoveNextControl = True
        Me.txtRendimentoReceita.Location = New System.Drawing.Point(912, 41)
        Me.txtRendimentoReceita.MenuManager = Me.rbControlFichaTecnica
        Me.txtRendimentoReceita.Name = "txtRendimentoReceita"
        Me.txtRendimentoReceita.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRendimentoReceita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRendimentoReceita.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRendimentoReceita.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRendimentoReceita.Size = New System.Drawing.Size(85, 20)
        Me.txtRendimentoReceita.StyleController = Me.LayoutControl1
        Me.txtRendimentoReceita.TabIndex = 6
        '
        'rbControlFichaTecnica
        '
        '
        '
        '
        Me.rbControlFichaTecnica.ExpandCollapseItem.Id = 0
        Me.rbControlFichaTecnica.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbControlFichaTecnica.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnImprimir, Me.btnVoltar, Me.bsiGw, Me.btnGravaFichaMultiEmpresa, Me.lblEmpresa})
        Me.rbControlFichaTecnica.Location = New System.Drawing.Point(0, 0)
        Me.rbControlFichaTecnica.MaxItemId = 11
        Me.rbControlFichaTecnica.Name = "rbControlFichaTecnica"
        Me.rbControlFichaTecnica.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpOperacoes})
        Me.rbControlFichaTecnica.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.rbControlFichaTecnica.ShowCategoryInCaption = False
        Me.rbControlFichaTecnica.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlFichaTecnica.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlFichaTecnica.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.rbControlFichaTecnica.ShowToolbarCustomizeItem = False
        Me.rbControlFichaTecnica.Size = New System.Drawing.Size(1008, 115)
        Me.rbControlFichaTecnica.StatusBar = Me.rbStatusFichaTecnica
        Me.rbControlFichaTecnica.Toolbar.ShowCustomizeItem = False
        Me.rbControlFichaTecnica.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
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
        Me.btnGravar.Caption = "Gravar  (F5)"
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
        Me.btnImprimir.Caption = "Imprimir (F7)"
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
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 6
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnGravaFichaMultiEmpresa
        '
        Me.btnGravaFichaMultiEmpresa.Caption = "Gravar Ficha Outras Empresas"
        Me.btnGravaFichaMultiEmpresa.Glyph = CType(resources.GetObject("btnGravaFichaMultiEmpresa.Glyph"), System.Drawing.Image)
        Me.btnGravaFichaMultiEmpresa.Id = 9
        Me.btnGravaFichaMultiEmpresa.LargeGlyph = CType(resources.GetObject("btnGravaFichaMultiEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.btnGravaFichaMultiEmpresa.Name = "btnGravaFichaMultiEmpresa"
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
        'rpOperacoes
        '
        Me.rpOperacoes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.rpgGravar, Me.rpPageGroupGravaFichasMultiEmpresa, Me.rpgExcluir, Me.rpgImprimir, Me.rpgVoltar})
        Me.rpOperacoes.Name = "rpOperacoes"
        Me.rpOperacoes.Text = "Operações"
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
        'rpPageGroupGravaFichasMultiEmpresa
        '
        Me.rpPageGroupGravaFichasMultiEmpresa.AllowTextClipping = False
        Me.rpPageGroupGravaFichasMultiEmpresa.ItemLinks.Add(Me.btnGravaFichaMultiEmpresa)
        Me.rpPageGroupGravaFichasMultiEmpresa.Name = "rpPageGroupGravaFichasMultiEmpresa"
        Me.rpPageGroupGravaFichasMultiEmpresa.ShowCaptionButton = False
        '
        'rpgExcluir
        '
        Me.rpgExcluir.AllowTextClipping = False
        Me.rpgExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpgExcluir.Name = "rpgExcluir"
        Me.rpgExcluir.ShowCaptionButton = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        '
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'rbStatusFichaTecnica
        '
        Me.rbStatusFichaTecnica.ItemLinks.Add(Me.bsiGw)
        Me.rbStatusFichaTecnica.ItemLinks.Add(Me.lblEmpresa)
        Me.rbStatusFichaTecnica.Location = New System.Drawing.Point(0, 705)
        Me.rbStatusFichaTecnica.Name = "rbStatusFichaTecnica"
        Me.rbStatusFichaTecnica.Ribbon = Me.rbControlFichaTecnica
        Me.rbStatusFichaTecnica.Size = New System.Drawing.Size(1008, 25)
        '
        'lblQtdProdutoInsumo
        '
        Me.lblQtdProdutoInsumo.Location = New System.Drawing.Point(932, 87)
        Me.lblQtdProdutoInsumo.Name = "lblQtdProdutoInsumo"
        Me.lblQtdProdutoInsumo.Size = New System.Drawing.Size(37, 14)
        Me.lblQtdProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblQtdProdutoInsumo.TabIndex = 96
        Me.lblQtdProdutoInsumo.Text = "Qtd."
        Me.lblQtdProdutoInsumo.Visible = False
        '
        'lblUnidadeVendaProdutoInsumo
        '
        Me.lblUnidadeVendaProdutoInsumo.Location = New System.Drawing.Point(625, 87)
        Me.lblUnidadeVendaProdutoInsumo.Name = "lblUnidadeVendaProdutoInsumo"
        Me.lblUnidadeVendaProdutoInsumo.Size = New System.Drawing.Size(58, 15)
        Me.lblUnidadeVendaProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblUnidadeVendaProdutoInsumo.TabIndex = 94
        Me.lblUnidadeVendaProdutoInsumo.Text = "Unid. Venda"
        '
        'txtQtdInsumo
        '
        Me.txtQtdInsumo.Location = New System.Drawing.Point(932, 105)
        Me.txtQtdInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtQtdInsumo.Name = "txtQtdInsumo"
        Me.txtQtdInsumo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdInsumo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdInsumo.Size = New System.Drawing.Size(37, 20)
        Me.txtQtdInsumo.StyleController = Me.LayoutControl1
        Me.txtQtdInsumo.TabIndex = 20
        Me.txtQtdInsumo.Visible = False
        '
        'txtUnidadeVendaInsumo
        '
        Me.txtUnidadeVendaInsumo.Location = New System.Drawing.Point(625, 106)
        Me.txtUnidadeVendaInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtUnidadeVendaInsumo.Name = "txtUnidadeVendaInsumo"
        Me.txtUnidadeVendaInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVendaInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnidadeVendaInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnidadeVendaInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUnidadeVendaInsumo.Properties.MaxLength = 100
        Me.txtUnidadeVendaInsumo.Properties.ReadOnly = True
        Me.txtUnidadeVendaInsumo.Size = New System.Drawing.Size(58, 20)
        Me.txtUnidadeVendaInsumo.StyleController = Me.LayoutControl1
        Me.txtUnidadeVendaInsumo.TabIndex = 15
        Me.txtUnidadeVendaInsumo.TabStop = False
        '
        'lblValorUnitarioProdutoInsumo
        '
        Me.lblValorUnitarioProdutoInsumo.Location = New System.Drawing.Point(564, 87)
        Me.lblValorUnitarioProdutoInsumo.Name = "lblValorUnitarioProdutoInsumo"
        Me.lblValorUnitarioProdutoInsumo.Size = New System.Drawing.Size(57, 15)
        Me.lblValorUnitarioProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblValorUnitarioProdutoInsumo.TabIndex = 92
        Me.lblValorUnitarioProdutoInsumo.Text = "V. Unitário"
        '
        'txtValorPerca
        '
        Me.txtValorPerca.EnterMoveNextControl = True
        Me.txtValorPerca.Location = New System.Drawing.Point(821, 105)
        Me.txtValorPerca.MenuManager = Me.rbControlFichaTecnica
        Me.txtValorPerca.Name = "txtValorPerca"
        Me.txtValorPerca.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorPerca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorPerca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorPerca.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorPerca.Size = New System.Drawing.Size(57, 20)
        Me.txtValorPerca.StyleController = Me.LayoutControl1
        Me.txtValorPerca.TabIndex = 18
        '
        'txtValorUnitarioInsumo
        '
        Me.txtValorUnitarioInsumo.Location = New System.Drawing.Point(564, 106)
        Me.txtValorUnitarioInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtValorUnitarioInsumo.Name = "txtValorUnitarioInsumo"
        Me.txtValorUnitarioInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtValorUnitarioInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtValorUnitarioInsumo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorUnitarioInsumo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorUnitarioInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorUnitarioInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorUnitarioInsumo.Properties.MaxLength = 100
        Me.txtValorUnitarioInsumo.Properties.ReadOnly = True
        Me.txtValorUnitarioInsumo.Size = New System.Drawing.Size(57, 20)
        Me.txtValorUnitarioInsumo.StyleController = Me.LayoutControl1
        Me.txtValorUnitarioInsumo.TabIndex = 14
        Me.txtValorUnitarioInsumo.TabStop = False
        '
        'lblValorPerca
        '
        Me.lblValorPerca.Location = New System.Drawing.Point(821, 87)
        Me.lblValorPerca.Name = "lblValorPerca"
        Me.lblValorPerca.Size = New System.Drawing.Size(57, 14)
        Me.lblValorPerca.StyleController = Me.LayoutControl1
        Me.lblValorPerca.TabIndex = 45
        Me.lblValorPerca.Text = "Valor Perda"
        '
        'lblFatorProdutoInsumo
        '
        Me.lblFatorProdutoInsumo.Location = New System.Drawing.Point(524, 87)
        Me.lblFatorProdutoInsumo.Name = "lblFatorProdutoInsumo"
        Me.lblFatorProdutoInsumo.Size = New System.Drawing.Size(36, 15)
        Me.lblFatorProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblFatorProdutoInsumo.TabIndex = 90
        Me.lblFatorProdutoInsumo.Text = "Fator"
        '
        'rdGroupOpcaoPerca
        '
        Me.rdGroupOpcaoPerca.EnterMoveNextControl = True
        Me.rdGroupOpcaoPerca.Location = New System.Drawing.Point(744, 101)
        Me.rdGroupOpcaoPerca.MenuManager = Me.rbControlFichaTecnica
        Me.rdGroupOpcaoPerca.Name = "rdGroupOpcaoPerca"
        Me.rdGroupOpcaoPerca.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdGroupOpcaoPerca.Properties.Appearance.Options.UseFont = True
        Me.rdGroupOpcaoPerca.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rdGroupOpcaoPerca.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "%"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Qtd.")})
        Me.rdGroupOpcaoPerca.Size = New System.Drawing.Size(73, 25)
        Me.rdGroupOpcaoPerca.StyleController = Me.LayoutControl1
        Me.rdGroupOpcaoPerca.TabIndex = 17
        '
        'txtFatorInsumo
        '
        Me.txtFatorInsumo.Location = New System.Drawing.Point(524, 106)
        Me.txtFatorInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtFatorInsumo.Name = "txtFatorInsumo"
        Me.txtFatorInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFatorInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtFatorInsumo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFatorInsumo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFatorInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFatorInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFatorInsumo.Properties.ReadOnly = True
        Me.txtFatorInsumo.Size = New System.Drawing.Size(36, 20)
        Me.txtFatorInsumo.StyleController = Me.LayoutControl1
        Me.txtFatorInsumo.TabIndex = 13
        Me.txtFatorInsumo.TabStop = False
        '
        'lblOpcaoPerca
        '
        Me.lblOpcaoPerca.Location = New System.Drawing.Point(744, 87)
        Me.lblOpcaoPerca.Name = "lblOpcaoPerca"
        Me.lblOpcaoPerca.Size = New System.Drawing.Size(73, 10)
        Me.lblOpcaoPerca.StyleController = Me.LayoutControl1
        Me.lblOpcaoPerca.TabIndex = 44
        Me.lblOpcaoPerca.Text = "Opção Perda"
        '
        'lblPrecoCompraProdutoInsumo
        '
        Me.lblPrecoCompraProdutoInsumo.Location = New System.Drawing.Point(452, 87)
        Me.lblPrecoCompraProdutoInsumo.Name = "lblPrecoCompraProdutoInsumo"
        Me.lblPrecoCompraProdutoInsumo.Size = New System.Drawing.Size(68, 15)
        Me.lblPrecoCompraProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblPrecoCompraProdutoInsumo.TabIndex = 88
        Me.lblPrecoCompraProdutoInsumo.Text = "P. Compra"
        '
        'txtRendimentoLiquido
        '
        Me.txtRendimentoLiquido.Location = New System.Drawing.Point(882, 105)
        Me.txtRendimentoLiquido.MenuManager = Me.rbControlFichaTecnica
        Me.txtRendimentoLiquido.Name = "txtRendimentoLiquido"
        Me.txtRendimentoLiquido.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtRendimentoLiquido.Properties.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.txtRendimentoLiquido.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.txtRendimentoLiquido.Properties.Appearance.Options.UseBackColor = True
        Me.txtRendimentoLiquido.Properties.Appearance.Options.UseBorderColor = True
        Me.txtRendimentoLiquido.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRendimentoLiquido.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRendimentoLiquido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRendimentoLiquido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRendimentoLiquido.Properties.ReadOnly = True
        Me.txtRendimentoLiquido.Size = New System.Drawing.Size(46, 20)
        Me.txtRendimentoLiquido.StyleController = Me.LayoutControl1
        Me.txtRendimentoLiquido.TabIndex = 19
        '
        'txtPrecoCompraInsumo
        '
        Me.txtPrecoCompraInsumo.Location = New System.Drawing.Point(452, 106)
        Me.txtPrecoCompraInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtPrecoCompraInsumo.Name = "txtPrecoCompraInsumo"
        Me.txtPrecoCompraInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPrecoCompraInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrecoCompraInsumo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoCompraInsumo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoCompraInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecoCompraInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPrecoCompraInsumo.Properties.ReadOnly = True
        Me.txtPrecoCompraInsumo.Size = New System.Drawing.Size(68, 20)
        Me.txtPrecoCompraInsumo.StyleController = Me.LayoutControl1
        Me.txtPrecoCompraInsumo.TabIndex = 12
        Me.txtPrecoCompraInsumo.TabStop = False
        '
        'txtRendimentoBruto
        '
        Me.txtRendimentoBruto.EnterMoveNextControl = True
        Me.txtRendimentoBruto.Location = New System.Drawing.Point(687, 106)
        Me.txtRendimentoBruto.MenuManager = Me.rbControlFichaTecnica
        Me.txtRendimentoBruto.Name = "txtRendimentoBruto"
        Me.txtRendimentoBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRendimentoBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRendimentoBruto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRendimentoBruto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRendimentoBruto.Size = New System.Drawing.Size(53, 20)
        Me.txtRendimentoBruto.StyleController = Me.LayoutControl1
        Me.txtRendimentoBruto.TabIndex = 16
        '
        'lblUnidadeCompraProdutoInsumo
        '
        Me.lblUnidadeCompraProdutoInsumo.Location = New System.Drawing.Point(378, 87)
        Me.lblUnidadeCompraProdutoInsumo.Name = "lblUnidadeCompraProdutoInsumo"
        Me.lblUnidadeCompraProdutoInsumo.Size = New System.Drawing.Size(70, 15)
        Me.lblUnidadeCompraProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblUnidadeCompraProdutoInsumo.TabIndex = 86
        Me.lblUnidadeCompraProdutoInsumo.Text = "Unid. Compra"
        '
        'lblRendimentoLiquido
        '
        Me.lblRendimentoLiquido.Location = New System.Drawing.Point(882, 87)
        Me.lblRendimentoLiquido.Name = "lblRendimentoLiquido"
        Me.lblRendimentoLiquido.Size = New System.Drawing.Size(46, 14)
        Me.lblRendimentoLiquido.StyleController = Me.LayoutControl1
        Me.lblRendimentoLiquido.TabIndex = 41
        Me.lblRendimentoLiquido.Text = "Qtd. Líq."
        '
        'txtUnidadeCompraInsumo
        '
        Me.txtUnidadeCompraInsumo.Location = New System.Drawing.Point(378, 106)
        Me.txtUnidadeCompraInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtUnidadeCompraInsumo.Name = "txtUnidadeCompraInsumo"
        Me.txtUnidadeCompraInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnidadeCompraInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnidadeCompraInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnidadeCompraInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUnidadeCompraInsumo.Properties.MaxLength = 100
        Me.txtUnidadeCompraInsumo.Properties.ReadOnly = True
        Me.txtUnidadeCompraInsumo.Size = New System.Drawing.Size(70, 20)
        Me.txtUnidadeCompraInsumo.StyleController = Me.LayoutControl1
        Me.txtUnidadeCompraInsumo.TabIndex = 11
        Me.txtUnidadeCompraInsumo.TabStop = False
        '
        'LblRendimentoBruto
        '
        Me.LblRendimentoBruto.Location = New System.Drawing.Point(687, 87)
        Me.LblRendimentoBruto.Name = "LblRendimentoBruto"
        Me.LblRendimentoBruto.Size = New System.Drawing.Size(53, 15)
        Me.LblRendimentoBruto.StyleController = Me.LayoutControl1
        Me.LblRendimentoBruto.TabIndex = 40
        Me.LblRendimentoBruto.Text = "Qtd. Bruta"
        '
        'lblSubGrupoProdutoInsumo
        '
        Me.lblSubGrupoProdutoInsumo.Location = New System.Drawing.Point(293, 87)
        Me.lblSubGrupoProdutoInsumo.Name = "lblSubGrupoProdutoInsumo"
        Me.lblSubGrupoProdutoInsumo.Size = New System.Drawing.Size(81, 15)
        Me.lblSubGrupoProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblSubGrupoProdutoInsumo.TabIndex = 84
        Me.lblSubGrupoProdutoInsumo.Text = "SubGrupo"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(98, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(426, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 39
        Me.LabelControl1.Text = "Descrição"
        '
        'txtSubGrupoInsumo
        '
        Me.txtSubGrupoInsumo.Location = New System.Drawing.Point(293, 106)
        Me.txtSubGrupoInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtSubGrupoInsumo.Name = "txtSubGrupoInsumo"
        Me.txtSubGrupoInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSubGrupoInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSubGrupoInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubGrupoInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubGrupoInsumo.Properties.MaxLength = 100
        Me.txtSubGrupoInsumo.Properties.ReadOnly = True
        Me.txtSubGrupoInsumo.Size = New System.Drawing.Size(81, 20)
        Me.txtSubGrupoInsumo.StyleController = Me.LayoutControl1
        Me.txtSubGrupoInsumo.TabIndex = 10
        Me.txtSubGrupoInsumo.TabStop = False
        '
        'txtValorLiquido
        '
        Me.txtValorLiquido.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValorLiquido.Location = New System.Drawing.Point(865, 509)
        Me.txtValorLiquido.MenuManager = Me.rbControlFichaTecnica
        Me.txtValorLiquido.Name = "txtValorLiquido"
        Me.txtValorLiquido.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtValorLiquido.Properties.Appearance.Options.UseBackColor = True
        Me.txtValorLiquido.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorLiquido.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorLiquido.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtValorLiquido.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtValorLiquido.Properties.ReadOnly = True
        Me.txtValorLiquido.Size = New System.Drawing.Size(120, 20)
        Me.txtValorLiquido.StyleController = Me.LayoutControl1
        Me.txtValorLiquido.TabIndex = 23
        Me.txtValorLiquido.TabStop = False
        '
        'lblGrupoProdutoInsumo
        '
        Me.lblGrupoProdutoInsumo.Location = New System.Drawing.Point(226, 87)
        Me.lblGrupoProdutoInsumo.MinimumSize = New System.Drawing.Size(33, 15)
        Me.lblGrupoProdutoInsumo.Name = "lblGrupoProdutoInsumo"
        Me.lblGrupoProdutoInsumo.Size = New System.Drawing.Size(63, 15)
        Me.lblGrupoProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblGrupoProdutoInsumo.TabIndex = 82
        Me.lblGrupoProdutoInsumo.Text = "Grupo"
        '
        'txtGrupoInsumo
        '
        Me.txtGrupoInsumo.Location = New System.Drawing.Point(226, 106)
        Me.txtGrupoInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtGrupoInsumo.Name = "txtGrupoInsumo"
        Me.txtGrupoInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGrupoInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtGrupoInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupoInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupoInsumo.Properties.MaxLength = 100
        Me.txtGrupoInsumo.Properties.ReadOnly = True
        Me.txtGrupoInsumo.Size = New System.Drawing.Size(63, 20)
        Me.txtGrupoInsumo.StyleController = Me.LayoutControl1
        Me.txtGrupoInsumo.TabIndex = 9
        Me.txtGrupoInsumo.TabStop = False
        '
        'txtPrecoCusto
        '
        Me.txtPrecoCusto.Location = New System.Drawing.Point(141, 509)
        Me.txtPrecoCusto.MenuManager = Me.rbControlFichaTecnica
        Me.txtPrecoCusto.Name = "txtPrecoCusto"
        Me.txtPrecoCusto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPrecoCusto.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrecoCusto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoCusto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoCusto.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtPrecoCusto.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtPrecoCusto.Properties.ReadOnly = True
        Me.txtPrecoCusto.Size = New System.Drawing.Size(120, 20)
        Me.txtPrecoCusto.StyleController = Me.LayoutControl1
        Me.txtPrecoCusto.TabIndex = 24
        Me.txtPrecoCusto.TabStop = False
        '
        'lblDescricaoProdutoInsumo
        '
        Me.lblDescricaoProdutoInsumo.Location = New System.Drawing.Point(58, 87)
        Me.lblDescricaoProdutoInsumo.Name = "lblDescricaoProdutoInsumo"
        Me.lblDescricaoProdutoInsumo.Size = New System.Drawing.Size(164, 15)
        Me.lblDescricaoProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblDescricaoProdutoInsumo.TabIndex = 80
        Me.lblDescricaoProdutoInsumo.Text = "Descrição"
        '
        'grdControlInsumoProdutoFichaTecnica
        '
        Me.grdControlInsumoProdutoFichaTecnica.Location = New System.Drawing.Point(8, 155)
        Me.grdControlInsumoProdutoFichaTecnica.MainView = Me.grdViewInsumoProdutoFichaTecnica
        Me.grdControlInsumoProdutoFichaTecnica.MenuManager = Me.rbControlFichaTecnica
        Me.grdControlInsumoProdutoFichaTecnica.Name = "grdControlInsumoProdutoFichaTecnica"
        Me.grdControlInsumoProdutoFichaTecnica.Size = New System.Drawing.Size(986, 316)
        Me.grdControlInsumoProdutoFichaTecnica.TabIndex = 21
        Me.grdControlInsumoProdutoFichaTecnica.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInsumoProdutoFichaTecnica})
        '
        'grdViewInsumoProdutoFichaTecnica
        '
        Me.grdViewInsumoProdutoFichaTecnica.GridControl = Me.grdControlInsumoProdutoFichaTecnica
        Me.grdViewInsumoProdutoFichaTecnica.Name = "grdViewInsumoProdutoFichaTecnica"
        Me.grdViewInsumoProdutoFichaTecnica.OptionsView.ShowGroupPanel = False
        '
        'txtDescricaoInsumo
        '
        Me.txtDescricaoInsumo.Location = New System.Drawing.Point(58, 106)
        Me.txtDescricaoInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtDescricaoInsumo.Name = "txtDescricaoInsumo"
        Me.txtDescricaoInsumo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoInsumo.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoInsumo.Properties.MaxLength = 100
        Me.txtDescricaoInsumo.Properties.ReadOnly = True
        Me.txtDescricaoInsumo.Size = New System.Drawing.Size(164, 20)
        Me.txtDescricaoInsumo.StyleController = Me.LayoutControl1
        Me.txtDescricaoInsumo.TabIndex = 8
        Me.txtDescricaoInsumo.TabStop = False
        '
        'txtPrecoVenda
        '
        Me.txtPrecoVenda.Location = New System.Drawing.Point(17, 509)
        Me.txtPrecoVenda.MenuManager = Me.rbControlFichaTecnica
        Me.txtPrecoVenda.Name = "txtPrecoVenda"
        Me.txtPrecoVenda.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPrecoVenda.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrecoVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoVenda.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtPrecoVenda.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtPrecoVenda.Properties.ReadOnly = True
        Me.txtPrecoVenda.Size = New System.Drawing.Size(120, 20)
        Me.txtPrecoVenda.StyleController = Me.LayoutControl1
        Me.txtPrecoVenda.TabIndex = 22
        Me.txtPrecoVenda.TabStop = False
        '
        'lblCodigoProdutoInsumo
        '
        Me.lblCodigoProdutoInsumo.Location = New System.Drawing.Point(8, 87)
        Me.lblCodigoProdutoInsumo.MinimumSize = New System.Drawing.Size(36, 15)
        Me.lblCodigoProdutoInsumo.Name = "lblCodigoProdutoInsumo"
        Me.lblCodigoProdutoInsumo.Size = New System.Drawing.Size(46, 15)
        Me.lblCodigoProdutoInsumo.StyleController = Me.LayoutControl1
        Me.lblCodigoProdutoInsumo.TabIndex = 78
        Me.lblCodigoProdutoInsumo.Text = "Código"
        '
        'txtGrupoFicha
        '
        Me.txtGrupoFicha.EnterMoveNextControl = True
        Me.txtGrupoFicha.Location = New System.Drawing.Point(528, 41)
        Me.txtGrupoFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtGrupoFicha.Name = "txtGrupoFicha"
        Me.txtGrupoFicha.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtGrupoFicha.Properties.Appearance.Options.UseBackColor = True
        Me.txtGrupoFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupoFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupoFicha.Properties.MaxLength = 100
        Me.txtGrupoFicha.Properties.ReadOnly = True
        Me.txtGrupoFicha.Size = New System.Drawing.Size(124, 20)
        Me.txtGrupoFicha.StyleController = Me.LayoutControl1
        Me.txtGrupoFicha.TabIndex = 2
        Me.txtGrupoFicha.TabStop = False
        '
        'txtCodigoProdutoInsumo
        '
        Me.txtCodigoProdutoInsumo.EnterMoveNextControl = True
        Me.txtCodigoProdutoInsumo.Location = New System.Drawing.Point(8, 106)
        Me.txtCodigoProdutoInsumo.MenuManager = Me.rbControlFichaTecnica
        Me.txtCodigoProdutoInsumo.Name = "txtCodigoProdutoInsumo"
        Me.txtCodigoProdutoInsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProdutoInsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProdutoInsumo.Properties.MaxLength = 30
        Me.txtCodigoProdutoInsumo.Size = New System.Drawing.Size(46, 20)
        Me.txtCodigoProdutoInsumo.StyleController = Me.LayoutControl1
        Me.txtCodigoProdutoInsumo.TabIndex = 7
        '
        'txtDescricaoFicha
        '
        Me.txtDescricaoFicha.EnterMoveNextControl = True
        Me.txtDescricaoFicha.Location = New System.Drawing.Point(98, 41)
        Me.txtDescricaoFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtDescricaoFicha.Name = "txtDescricaoFicha"
        Me.txtDescricaoFicha.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoFicha.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoFicha.Properties.MaxLength = 100
        Me.txtDescricaoFicha.Properties.ReadOnly = True
        Me.txtDescricaoFicha.Size = New System.Drawing.Size(426, 20)
        Me.txtDescricaoFicha.StyleController = Me.LayoutControl1
        Me.txtDescricaoFicha.TabIndex = 1
        Me.txtDescricaoFicha.TabStop = False
        '
        'lblGrupoFichaTecnica
        '
        Me.lblGrupoFichaTecnica.Location = New System.Drawing.Point(528, 24)
        Me.lblGrupoFichaTecnica.Name = "lblGrupoFichaTecnica"
        Me.lblGrupoFichaTecnica.Size = New System.Drawing.Size(124, 13)
        Me.lblGrupoFichaTecnica.StyleController = Me.LayoutControl1
        Me.lblGrupoFichaTecnica.TabIndex = 29
        Me.lblGrupoFichaTecnica.Text = "Grupo"
        '
        'lblFichaSubGrupo
        '
        Me.lblFichaSubGrupo.Location = New System.Drawing.Point(656, 24)
        Me.lblFichaSubGrupo.Name = "lblFichaSubGrupo"
        Me.lblFichaSubGrupo.Size = New System.Drawing.Size(123, 13)
        Me.lblFichaSubGrupo.StyleController = Me.LayoutControl1
        Me.lblFichaSubGrupo.TabIndex = 27
        Me.lblFichaSubGrupo.Text = "SubGrupo"
        '
        'txtCodigoProdutoFicha
        '
        Me.txtCodigoProdutoFicha.EnterMoveNextControl = True
        Me.txtCodigoProdutoFicha.Location = New System.Drawing.Point(5, 41)
        Me.txtCodigoProdutoFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtCodigoProdutoFicha.Name = "txtCodigoProdutoFicha"
        Me.txtCodigoProdutoFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProdutoFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProdutoFicha.Properties.MaxLength = 30
        Me.txtCodigoProdutoFicha.Size = New System.Drawing.Size(89, 20)
        Me.txtCodigoProdutoFicha.StyleController = Me.LayoutControl1
        Me.txtCodigoProdutoFicha.TabIndex = 0
        '
        'txtSubGrupoFicha
        '
        Me.txtSubGrupoFicha.EnterMoveNextControl = True
        Me.txtSubGrupoFicha.Location = New System.Drawing.Point(656, 41)
        Me.txtSubGrupoFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtSubGrupoFicha.Name = "txtSubGrupoFicha"
        Me.txtSubGrupoFicha.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSubGrupoFicha.Properties.Appearance.Options.UseBackColor = True
        Me.txtSubGrupoFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubGrupoFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubGrupoFicha.Properties.MaxLength = 100
        Me.txtSubGrupoFicha.Properties.ReadOnly = True
        Me.txtSubGrupoFicha.Size = New System.Drawing.Size(123, 20)
        Me.txtSubGrupoFicha.StyleController = Me.LayoutControl1
        Me.txtSubGrupoFicha.TabIndex = 3
        Me.txtSubGrupoFicha.TabStop = False
        '
        'lblCodigoProdutoProducao
        '
        Me.lblCodigoProdutoProducao.Location = New System.Drawing.Point(5, 24)
        Me.lblCodigoProdutoProducao.Name = "lblCodigoProdutoProducao"
        Me.lblCodigoProdutoProducao.Size = New System.Drawing.Size(89, 13)
        Me.lblCodigoProdutoProducao.StyleController = Me.LayoutControl1
        Me.lblCodigoProdutoProducao.TabIndex = 21
        Me.lblCodigoProdutoProducao.Text = "Código( F2 - Consulta)"
        '
        'lblUnidadeVendaFichaTecnica
        '
        Me.lblUnidadeVendaFichaTecnica.Location = New System.Drawing.Point(783, 24)
        Me.lblUnidadeVendaFichaTecnica.Name = "lblUnidadeVendaFichaTecnica"
        Me.lblUnidadeVendaFichaTecnica.Size = New System.Drawing.Size(61, 13)
        Me.lblUnidadeVendaFichaTecnica.StyleController = Me.LayoutControl1
        Me.lblUnidadeVendaFichaTecnica.TabIndex = 25
        Me.lblUnidadeVendaFichaTecnica.Text = "Unid. de Venda"
        '
        'txtPrecoVendaFicha
        '
        Me.txtPrecoVendaFicha.EnterMoveNextControl = True
        Me.txtPrecoVendaFicha.Location = New System.Drawing.Point(848, 41)
        Me.txtPrecoVendaFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtPrecoVendaFicha.Name = "txtPrecoVendaFicha"
        Me.txtPrecoVendaFicha.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPrecoVendaFicha.Properties.Appearance.Options.UseBackColor = True
        Me.txtPrecoVendaFicha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoVendaFicha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoVendaFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecoVendaFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPrecoVendaFicha.Properties.ReadOnly = True
        Me.txtPrecoVendaFicha.Size = New System.Drawing.Size(60, 20)
        Me.txtPrecoVendaFicha.StyleController = Me.LayoutControl1
        Me.txtPrecoVendaFicha.TabIndex = 5
        Me.txtPrecoVendaFicha.TabStop = False
        '
        'txtUnidadeVendaFicha
        '
        Me.txtUnidadeVendaFicha.EnterMoveNextControl = True
        Me.txtUnidadeVendaFicha.Location = New System.Drawing.Point(783, 41)
        Me.txtUnidadeVendaFicha.MenuManager = Me.rbControlFichaTecnica
        Me.txtUnidadeVendaFicha.Name = "txtUnidadeVendaFicha"
        Me.txtUnidadeVendaFicha.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnidadeVendaFicha.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnidadeVendaFicha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtUnidadeVendaFicha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtUnidadeVendaFicha.Properties.MaxLength = 100
        Me.txtUnidadeVendaFicha.Properties.ReadOnly = True
        Me.txtUnidadeVendaFicha.Size = New System.Drawing.Size(61, 20)
        Me.txtUnidadeVendaFicha.StyleController = Me.LayoutControl1
        Me.txtUnidadeVendaFicha.TabIndex = 4
        Me.txtUnidadeVendaFicha.TabStop = False
        '
        'lblPrecoVendaFichaTecnica
        '
        Me.lblPrecoVendaFichaTecnica.Location = New System.Drawing.Point(848, 24)
        Me.lblPrecoVendaFichaTecnica.Name = "lblPrecoVendaFichaTecnica"
        Me.lblPrecoVendaFichaTecnica.Size = New System.Drawing.Size(49, 13)
        Me.lblPrecoVendaFichaTecnica.StyleController = Me.LayoutControl1
        Me.lblPrecoVendaFichaTecnica.TabIndex = 23
        Me.lblPrecoVendaFichaTecnica.Text = "Preço de Venda"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlgrpFichaTecnica})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 562)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layoutControlgrpFichaTecnica
        '
        Me.layoutControlgrpFichaTecnica.CustomizationFormText = "layoutControlgrpFichaTecnica"
        Me.layoutControlgrpFichaTecnica.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemtxtCodigoProdutoFicha, Me.layoutControlgrpListaFichaTecnica, Me.layoutControlgrpTotais, Me.layoutControlItemLblCodigo, Me.layoutControlItemLblFichaSubGrupo, Me.layoutControlItemLblUnidadeVendaFichaTecnica, Me.layoutControlItemLblPrecoVenda, Me.layoutControlItemLblDescricao, Me.layoutControlItemTxtDescricao, Me.layoutControlItemtxtSubGrupoFicha, Me.layoutControlItemLblGrupoFichaTecnica, Me.layoutControlItemtxtGrupoFicha, Me.layoutControlItemtxtUnidadeVendaFicha, Me.layoutControlItemtxtPrecoVenda, Me.layoutControlGroupProdutosInsumos, Me.layoutControlItemlblRendimentoProdutoMaster, Me.layoutControlItemtxtRendimentoReceita})
        Me.layoutControlgrpFichaTecnica.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlgrpFichaTecnica.Name = "layoutControlgrpFichaTecnica"
        Me.layoutControlgrpFichaTecnica.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlgrpFichaTecnica.Size = New System.Drawing.Size(1002, 562)
        Me.layoutControlgrpFichaTecnica.Text = "Ficha Técnica"
        '
        'layoutControlItemtxtCodigoProdutoFicha
        '
        Me.layoutControlItemtxtCodigoProdutoFicha.Control = Me.txtCodigoProdutoFicha
        Me.layoutControlItemtxtCodigoProdutoFicha.CustomizationFormText = "layoutControlItemtxtCodigoProdutoFicha"
        Me.layoutControlItemtxtCodigoProdutoFicha.Location = New System.Drawing.Point(0, 17)
        Me.layoutControlItemtxtCodigoProdutoFicha.MaxSize = New System.Drawing.Size(112, 27)
        Me.layoutControlItemtxtCodigoProdutoFicha.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtCodigoProdutoFicha.Name = "layoutControlItemtxtCodigoProdutoFicha"
        Me.layoutControlItemtxtCodigoProdutoFicha.Size = New System.Drawing.Size(93, 24)
        Me.layoutControlItemtxtCodigoProdutoFicha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoProdutoFicha.Text = "Codigo Produto Ficha"
        Me.layoutControlItemtxtCodigoProdutoFicha.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoProdutoFicha.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoProdutoFicha.TextVisible = False
        '
        'layoutControlgrpListaFichaTecnica
        '
        Me.layoutControlgrpListaFichaTecnica.CustomizationFormText = "Lista de Ficha Tecnica"
        Me.layoutControlgrpListaFichaTecnica.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaFichaTecnica})
        Me.layoutControlgrpListaFichaTecnica.Location = New System.Drawing.Point(0, 109)
        Me.layoutControlgrpListaFichaTecnica.Name = "layoutControlgrpListaFichaTecnica"
        Me.layoutControlgrpListaFichaTecnica.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlgrpListaFichaTecnica.Size = New System.Drawing.Size(996, 345)
        Me.layoutControlgrpListaFichaTecnica.Text = "Lista de Ficha Tecnica"
        '
        'layoutControlItemListaFichaTecnica
        '
        Me.layoutControlItemListaFichaTecnica.Control = Me.grdControlInsumoProdutoFichaTecnica
        Me.layoutControlItemListaFichaTecnica.CustomizationFormText = "layoutControlItemListaFichaTecnica"
        Me.layoutControlItemListaFichaTecnica.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemListaFichaTecnica.Name = "layoutControlItemListaFichaTecnica"
        Me.layoutControlItemListaFichaTecnica.Size = New System.Drawing.Size(990, 320)
        Me.layoutControlItemListaFichaTecnica.Text = "layoutControlItemListaFichaTecnica"
        Me.layoutControlItemListaFichaTecnica.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaFichaTecnica.TextToControlDistance = 0
        Me.layoutControlItemListaFichaTecnica.TextVisible = False
        '
        'layoutControlgrpTotais
        '
        Me.layoutControlgrpTotais.CustomizationFormText = "Totais"
        Me.layoutControlgrpTotais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemTotalPrecoVenda, Me.layoutControlItemTotalValorLiquido, Me.layoutControlItemPrecoCusto})
        Me.layoutControlgrpTotais.Location = New System.Drawing.Point(0, 454)
        Me.layoutControlgrpTotais.Name = "layoutControlgrpTotais"
        Me.layoutControlgrpTotais.Size = New System.Drawing.Size(996, 83)
        Me.layoutControlgrpTotais.Text = "Totais"
        Me.layoutControlgrpTotais.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemTotalPrecoVenda
        '
        Me.layoutControlItemTotalPrecoVenda.Control = Me.txtPrecoVenda
        Me.layoutControlItemTotalPrecoVenda.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlItemTotalPrecoVenda.CustomizationFormText = "Total Preço Venda"
        Me.layoutControlItemTotalPrecoVenda.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemTotalPrecoVenda.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemTotalPrecoVenda.MaxSize = New System.Drawing.Size(124, 0)
        Me.layoutControlItemTotalPrecoVenda.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemTotalPrecoVenda.Name = "layoutControlItemTotalPrecoVenda"
        Me.layoutControlItemTotalPrecoVenda.Size = New System.Drawing.Size(124, 40)
        Me.layoutControlItemTotalPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTotalPrecoVenda.Text = "Total Preço Venda"
        Me.layoutControlItemTotalPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTotalPrecoVenda.TextToControlDistance = 0
        Me.layoutControlItemTotalPrecoVenda.TextVisible = False
        '
        'layoutControlItemTotalValorLiquido
        '
        Me.layoutControlItemTotalValorLiquido.Control = Me.txtValorLiquido
        Me.layoutControlItemTotalValorLiquido.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemTotalValorLiquido.CustomizationFormText = "Total Valor Liquido"
        Me.layoutControlItemTotalValorLiquido.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemTotalValorLiquido.Location = New System.Drawing.Point(248, 0)
        Me.layoutControlItemTotalValorLiquido.MaxSize = New System.Drawing.Size(124, 0)
        Me.layoutControlItemTotalValorLiquido.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemTotalValorLiquido.Name = "layoutControlItemTotalValorLiquido"
        Me.layoutControlItemTotalValorLiquido.Size = New System.Drawing.Size(724, 40)
        Me.layoutControlItemTotalValorLiquido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTotalValorLiquido.Text = "Total Valor Liquido"
        Me.layoutControlItemTotalValorLiquido.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layoutControlItemTotalValorLiquido.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTotalValorLiquido.TextToControlDistance = 0
        Me.layoutControlItemTotalValorLiquido.TextVisible = False
        '
        'layoutControlItemPrecoCusto
        '
        Me.layoutControlItemPrecoCusto.AppearanceItemCaption.Options.UseTextOptions = True
        Me.layoutControlItemPrecoCusto.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.layoutControlItemPrecoCusto.Control = Me.txtPrecoCusto
        Me.layoutControlItemPrecoCusto.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemPrecoCusto.CustomizationFormText = "Preço Custo"
        Me.layoutControlItemPrecoCusto.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemPrecoCusto.Location = New System.Drawing.Point(124, 0)
        Me.layoutControlItemPrecoCusto.MaxSize = New System.Drawing.Size(124, 0)
        Me.layoutControlItemPrecoCusto.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemPrecoCusto.Name = "layoutControlItemPrecoCusto"
        Me.layoutControlItemPrecoCusto.Size = New System.Drawing.Size(124, 40)
        Me.layoutControlItemPrecoCusto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemPrecoCusto.Text = "Preço Custo"
        Me.layoutControlItemPrecoCusto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutControlItemPrecoCusto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemPrecoCusto.TextToControlDistance = 0
        Me.layoutControlItemPrecoCusto.TextVisible = False
        '
        'layoutControlItemLblCodigo
        '
        Me.layoutControlItemLblCodigo.Control = Me.lblCodigoProdutoProducao
        Me.layoutControlItemLblCodigo.CustomizationFormText = "layoutControlItemLblCodigo"
        Me.layoutControlItemLblCodigo.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemLblCodigo.MaxSize = New System.Drawing.Size(0, 20)
        Me.layoutControlItemLblCodigo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblCodigo.Name = "layoutControlItemLblCodigo"
        Me.layoutControlItemLblCodigo.Size = New System.Drawing.Size(93, 17)
        Me.layoutControlItemLblCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblCodigo.Text = "lblCodigo"
        Me.layoutControlItemLblCodigo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblCodigo.TextToControlDistance = 0
        Me.layoutControlItemLblCodigo.TextVisible = False
        '
        'layoutControlItemLblFichaSubGrupo
        '
        Me.layoutControlItemLblFichaSubGrupo.Control = Me.lblFichaSubGrupo
        Me.layoutControlItemLblFichaSubGrupo.CustomizationFormText = "layoutControlItemLblFichaSubGrupo"
        Me.layoutControlItemLblFichaSubGrupo.Location = New System.Drawing.Point(651, 0)
        Me.layoutControlItemLblFichaSubGrupo.MaxSize = New System.Drawing.Size(154, 20)
        Me.layoutControlItemLblFichaSubGrupo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblFichaSubGrupo.Name = "layoutControlItemLblFichaSubGrupo"
        Me.layoutControlItemLblFichaSubGrupo.Size = New System.Drawing.Size(127, 17)
        Me.layoutControlItemLblFichaSubGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblFichaSubGrupo.Text = "Ficha Sub Grupo"
        Me.layoutControlItemLblFichaSubGrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblFichaSubGrupo.TextToControlDistance = 0
        Me.layoutControlItemLblFichaSubGrupo.TextVisible = False
        '
        'layoutControlItemLblUnidadeVendaFichaTecnica
        '
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.Control = Me.lblUnidadeVendaFichaTecnica
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.CustomizationFormText = "layoutControlItemLblUnidadeVendaFichaTecnica"
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.Location = New System.Drawing.Point(778, 0)
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.MaxSize = New System.Drawing.Size(79, 20)
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.Name = "layoutControlItemLblUnidadeVendaFichaTecnica"
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.Size = New System.Drawing.Size(65, 17)
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.Text = "Unidade Venda Ficha Tecnica"
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.TextToControlDistance = 0
        Me.layoutControlItemLblUnidadeVendaFichaTecnica.TextVisible = False
        '
        'layoutControlItemLblPrecoVenda
        '
        Me.layoutControlItemLblPrecoVenda.Control = Me.lblPrecoVendaFichaTecnica
        Me.layoutControlItemLblPrecoVenda.CustomizationFormText = "layoutControlItemLblPrecoVenda"
        Me.layoutControlItemLblPrecoVenda.Location = New System.Drawing.Point(843, 0)
        Me.layoutControlItemLblPrecoVenda.MaxSize = New System.Drawing.Size(84, 20)
        Me.layoutControlItemLblPrecoVenda.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblPrecoVenda.Name = "layoutControlItemLblPrecoVenda"
        Me.layoutControlItemLblPrecoVenda.Size = New System.Drawing.Size(53, 17)
        Me.layoutControlItemLblPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblPrecoVenda.Text = "Preço de Venda"
        Me.layoutControlItemLblPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblPrecoVenda.TextToControlDistance = 0
        Me.layoutControlItemLblPrecoVenda.TextVisible = False
        '
        'layoutControlItemLblDescricao
        '
        Me.layoutControlItemLblDescricao.Control = Me.LabelControl1
        Me.layoutControlItemLblDescricao.CustomizationFormText = "layoutControlItemLblDescricao"
        Me.layoutControlItemLblDescricao.Location = New System.Drawing.Point(93, 0)
        Me.layoutControlItemLblDescricao.MaxSize = New System.Drawing.Size(0, 104)
        Me.layoutControlItemLblDescricao.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblDescricao.Name = "layoutControlItemLblDescricao"
        Me.layoutControlItemLblDescricao.Size = New System.Drawing.Size(430, 17)
        Me.layoutControlItemLblDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblDescricao.Text = "lblDescricao"
        Me.layoutControlItemLblDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblDescricao.TextToControlDistance = 0
        Me.layoutControlItemLblDescricao.TextVisible = False
        '
        'layoutControlItemTxtDescricao
        '
        Me.layoutControlItemTxtDescricao.Control = Me.txtDescricaoFicha
        Me.layoutControlItemTxtDescricao.CustomizationFormText = "layoutControlItemTxtDescricao"
        Me.layoutControlItemTxtDescricao.Location = New System.Drawing.Point(93, 17)
        Me.layoutControlItemTxtDescricao.MaxSize = New System.Drawing.Size(0, 27)
        Me.layoutControlItemTxtDescricao.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemTxtDescricao.Name = "layoutControlItemTxtDescricao"
        Me.layoutControlItemTxtDescricao.Size = New System.Drawing.Size(430, 24)
        Me.layoutControlItemTxtDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTxtDescricao.Text = "Descrição"
        Me.layoutControlItemTxtDescricao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTxtDescricao.TextToControlDistance = 0
        Me.layoutControlItemTxtDescricao.TextVisible = False
        '
        'layoutControlItemtxtSubGrupoFicha
        '
        Me.layoutControlItemtxtSubGrupoFicha.Control = Me.txtSubGrupoFicha
        Me.layoutControlItemtxtSubGrupoFicha.CustomizationFormText = "layoutControlItemtxtSubGrupoFicha"
        Me.layoutControlItemtxtSubGrupoFicha.Location = New System.Drawing.Point(651, 17)
        Me.layoutControlItemtxtSubGrupoFicha.MaxSize = New System.Drawing.Size(154, 27)
        Me.layoutControlItemtxtSubGrupoFicha.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtSubGrupoFicha.Name = "layoutControlItemtxtSubGrupoFicha"
        Me.layoutControlItemtxtSubGrupoFicha.Size = New System.Drawing.Size(127, 24)
        Me.layoutControlItemtxtSubGrupoFicha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtSubGrupoFicha.Text = "Sub Grupo Ficha Tecnica"
        Me.layoutControlItemtxtSubGrupoFicha.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtSubGrupoFicha.TextToControlDistance = 0
        Me.layoutControlItemtxtSubGrupoFicha.TextVisible = False
        '
        'layoutControlItemLblGrupoFichaTecnica
        '
        Me.layoutControlItemLblGrupoFichaTecnica.Control = Me.lblGrupoFichaTecnica
        Me.layoutControlItemLblGrupoFichaTecnica.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemLblGrupoFichaTecnica.CustomizationFormText = "layoutControlItemLblGrupoFichaTecnica"
        Me.layoutControlItemLblGrupoFichaTecnica.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemLblGrupoFichaTecnica.Location = New System.Drawing.Point(523, 0)
        Me.layoutControlItemLblGrupoFichaTecnica.MaxSize = New System.Drawing.Size(154, 20)
        Me.layoutControlItemLblGrupoFichaTecnica.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemLblGrupoFichaTecnica.Name = "layoutControlItemLblGrupoFichaTecnica"
        Me.layoutControlItemLblGrupoFichaTecnica.Size = New System.Drawing.Size(128, 17)
        Me.layoutControlItemLblGrupoFichaTecnica.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemLblGrupoFichaTecnica.Text = "Grupo"
        Me.layoutControlItemLblGrupoFichaTecnica.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemLblGrupoFichaTecnica.TextToControlDistance = 0
        Me.layoutControlItemLblGrupoFichaTecnica.TextVisible = False
        '
        'layoutControlItemtxtGrupoFicha
        '
        Me.layoutControlItemtxtGrupoFicha.Control = Me.txtGrupoFicha
        Me.layoutControlItemtxtGrupoFicha.CustomizationFormText = "layoutControlItemtxtGrupoFicha"
        Me.layoutControlItemtxtGrupoFicha.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItemtxtGrupoFicha.Location = New System.Drawing.Point(523, 17)
        Me.layoutControlItemtxtGrupoFicha.MaxSize = New System.Drawing.Size(154, 27)
        Me.layoutControlItemtxtGrupoFicha.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtGrupoFicha.Name = "layoutControlItemtxtGrupoFicha"
        Me.layoutControlItemtxtGrupoFicha.Size = New System.Drawing.Size(128, 24)
        Me.layoutControlItemtxtGrupoFicha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtGrupoFicha.Text = "Grupo Ficha"
        Me.layoutControlItemtxtGrupoFicha.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtGrupoFicha.TextToControlDistance = 0
        Me.layoutControlItemtxtGrupoFicha.TextVisible = False
        '
        'layoutControlItemtxtUnidadeVendaFicha
        '
        Me.layoutControlItemtxtUnidadeVendaFicha.Control = Me.txtUnidadeVendaFicha
        Me.layoutControlItemtxtUnidadeVendaFicha.CustomizationFormText = "layoutControlItemtxtUnidadeVendaFicha"
        Me.layoutControlItemtxtUnidadeVendaFicha.Location = New System.Drawing.Point(778, 17)
        Me.layoutControlItemtxtUnidadeVendaFicha.MaxSize = New System.Drawing.Size(79, 27)
        Me.layoutControlItemtxtUnidadeVendaFicha.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemtxtUnidadeVendaFicha.Name = "layoutControlItemtxtUnidadeVendaFicha"
        Me.layoutControlItemtxtUnidadeVendaFicha.Size = New System.Drawing.Size(65, 24)
        Me.layoutControlItemtxtUnidadeVendaFicha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtUnidadeVendaFicha.Text = "Unid. Venda"
        Me.layoutControlItemtxtUnidadeVendaFicha.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtUnidadeVendaFicha.TextToControlDistance = 0
        Me.layoutControlItemtxtUnidadeVendaFicha.TextVisible = False
        '
        'layoutControlItemtxtPrecoVenda
        '
        Me.layoutControlItemtxtPrecoVenda.Control = Me.txtPrecoVendaFicha
        Me.layoutControlItemtxtPrecoVenda.CustomizationFormText = "layoutControlItemtxtPrecoVenda"
        Me.layoutControlItemtxtPrecoVenda.Location = New System.Drawing.Point(843, 17)
        Me.layoutControlItemtxtPrecoVenda.MaxSize = New System.Drawing.Size(79, 27)
        Me.layoutControlItemtxtPrecoVenda.MinSize = New System.Drawing.Size(14, 24)
        Me.layoutControlItemtxtPrecoVenda.Name = "layoutControlItemtxtPrecoVenda"
        Me.layoutControlItemtxtPrecoVenda.Size = New System.Drawing.Size(64, 24)
        Me.layoutControlItemtxtPrecoVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtPrecoVenda.Text = "PrecoVenda"
        Me.layoutControlItemtxtPrecoVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtPrecoVenda.TextToControlDistance = 0
        Me.layoutControlItemtxtPrecoVenda.TextVisible = False
        '
        'layoutControlGroupProdutosInsumos
        '
        Me.layoutControlGroupProdutosInsumos.CustomizationFormText = "Insumos do Produto"
        Me.layoutControlGroupProdutosInsumos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemlblDescricaoProdutoInsumo, Me.layoutControlItemlblGrupoProdutoInsumo, Me.layoutControlItemlblSubGrupoProdutoInsumo, Me.layoutControlItemlblUnidadeCompraProdutoInsumo, Me.layoutControlItemPrecoCompraProdutoInsumo, Me.layoutControlItemlblFatorProdutoInsumo, Me.layoutControlItemlblValorUnitarioProdutoInsumo, Me.layoutControlItemlblUnidadeVendaProdutoInsumo, Me.layoutControlItembtnGravarInsumos, Me.layoutControlItemlblQtdProdutoInsumo, Me.layoutControlItemlblCodigoProdutoInsumo, Me.layoutControlItemRendimentoLiquido, Me.layoutControlItemOpcaoPerda, Me.layoutControlItemLblRendimentoBruto, Me.layoutControlItemtxtRendimentoBruto, Me.layoutControlItemrdGroupOpcaoPerca, Me.layoutControlItemtxtQtdProdutoInsumo, Me.layoutControlItemtxtRendimentoLiquido, Me.layoutControlItemtxtUnidadeVendaProdutoInsumo, Me.layoutControlItemtxtValorUnitarioProdutoInsumo, Me.layoutControlItemtxtFatorProdutoInsumo, Me.layoutControlItemtxtPrecoCompraProdutoInsumo, Me.layoutControlItemtxtUnidCompraProdutoInsumo, Me.layoutControlItemtxtSubGrupoProdutoInsumo, Me.layoutControlItemtxtGrupoProdutoInsumo, Me.layoutControlItemtxtDescricaoProdutoInsumo, Me.layoutControlItemtxtCodigoProdutoInsumo, Me.layoutControlItemLblValorPerca, Me.layoutControlItemtxtValorPerca})
        Me.layoutControlGroupProdutosInsumos.Location = New System.Drawing.Point(0, 41)
        Me.layoutControlGroupProdutosInsumos.Name = "layoutControlGroupProdutosInsumos"
        Me.layoutControlGroupProdutosInsumos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupProdutosInsumos.Size = New System.Drawing.Size(996, 68)
        Me.layoutControlGroupProdutosInsumos.Text = "Insumos do Produto"
        '
        'layoutControlItemlblDescricaoProdutoInsumo
        '
        Me.layoutControlItemlblDescricaoProdutoInsumo.Control = Me.lblDescricaoProdutoInsumo
        Me.layoutControlItemlblDescricaoProdutoInsumo.CustomizationFormText = "layoutControlItemlblDescricaoProdutoInsumo"
        Me.layoutControlItemlblDescricaoProdutoInsumo.Location = New System.Drawing.Point(50, 0)
        Me.layoutControlItemlblDescricaoProdutoInsumo.MinSize = New System.Drawing.Size(14, 17)
        Me.layoutControlItemlblDescricaoProdutoInsumo.Name = "layoutControlItemlblDescricaoProdutoInsumo"
        Me.layoutControlItemlblDescricaoProdutoInsumo.Size = New System.Drawing.Size(168, 19)
        Me.layoutControlItemlblDescricaoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblDescricaoProdutoInsumo.Text = "layoutControlItemlblDescricaoProdutoInsumo"
        Me.layoutControlItemlblDescricaoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblDescricaoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblDescricaoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblGrupoProdutoInsumo
        '
        Me.layoutControlItemlblGrupoProdutoInsumo.Control = Me.lblGrupoProdutoInsumo
        Me.layoutControlItemlblGrupoProdutoInsumo.CustomizationFormText = "layoutControlItemlblGrupoProdutoInsumo"
        Me.layoutControlItemlblGrupoProdutoInsumo.Location = New System.Drawing.Point(218, 0)
        Me.layoutControlItemlblGrupoProdutoInsumo.MaxSize = New System.Drawing.Size(154, 0)
        Me.layoutControlItemlblGrupoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblGrupoProdutoInsumo.Name = "layoutControlItemlblGrupoProdutoInsumo"
        Me.layoutControlItemlblGrupoProdutoInsumo.Size = New System.Drawing.Size(67, 19)
        Me.layoutControlItemlblGrupoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblGrupoProdutoInsumo.Text = "layoutControlItemlblGrupoProdutoInsumo"
        Me.layoutControlItemlblGrupoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblGrupoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblGrupoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblSubGrupoProdutoInsumo
        '
        Me.layoutControlItemlblSubGrupoProdutoInsumo.Control = Me.lblSubGrupoProdutoInsumo
        Me.layoutControlItemlblSubGrupoProdutoInsumo.CustomizationFormText = "layoutControlItemlblSubGrupoProdutoInsumo"
        Me.layoutControlItemlblSubGrupoProdutoInsumo.Location = New System.Drawing.Point(285, 0)
        Me.layoutControlItemlblSubGrupoProdutoInsumo.MaxSize = New System.Drawing.Size(154, 0)
        Me.layoutControlItemlblSubGrupoProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblSubGrupoProdutoInsumo.Name = "layoutControlItemlblSubGrupoProdutoInsumo"
        Me.layoutControlItemlblSubGrupoProdutoInsumo.Size = New System.Drawing.Size(85, 19)
        Me.layoutControlItemlblSubGrupoProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblSubGrupoProdutoInsumo.Text = "layoutControlItemlblSubGrupoProdutoInsumo"
        Me.layoutControlItemlblSubGrupoProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblSubGrupoProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblSubGrupoProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblUnidadeCompraProdutoInsumo
        '
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.Control = Me.lblUnidadeCompraProdutoInsumo
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.CustomizationFormText = "layoutControlItemlblUnidadeCompraProdutoInsumo"
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.Location = New System.Drawing.Point(370, 0)
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.MaxSize = New System.Drawing.Size(74, 0)
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.Name = "layoutControlItemlblUnidadeCompraProdutoInsumo"
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.Size = New System.Drawing.Size(74, 19)
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.Text = "layoutControlItemlblUnidadeCompraProdutoInsumo"
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblUnidadeCompraProdutoInsumo.TextVisible = False
        '
        'layoutControlItemPrecoCompraProdutoInsumo
        '
        Me.layoutControlItemPrecoCompraProdutoInsumo.Control = Me.lblPrecoCompraProdutoInsumo
        Me.layoutControlItemPrecoCompraProdutoInsumo.CustomizationFormText = "layoutControlItemPrecoCompraProdutoInsumo"
        Me.layoutControlItemPrecoCompraProdutoInsumo.Location = New System.Drawing.Point(444, 0)
        Me.layoutControlItemPrecoCompraProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemPrecoCompraProdutoInsumo.Name = "layoutControlItemPrecoCompraProdutoInsumo"
        Me.layoutControlItemPrecoCompraProdutoInsumo.Size = New System.Drawing.Size(72, 19)
        Me.layoutControlItemPrecoCompraProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemPrecoCompraProdutoInsumo.Text = "layoutControlItemPrecoCompraProdutoInsumo"
        Me.layoutControlItemPrecoCompraProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemPrecoCompraProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemPrecoCompraProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblFatorProdutoInsumo
        '
        Me.layoutControlItemlblFatorProdutoInsumo.Control = Me.lblFatorProdutoInsumo
        Me.layoutControlItemlblFatorProdutoInsumo.CustomizationFormText = "layoutControlItemlblFatorProdutoInsumo"
        Me.layoutControlItemlblFatorProdutoInsumo.Location = New System.Drawing.Point(516, 0)
        Me.layoutControlItemlblFatorProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblFatorProdutoInsumo.Name = "layoutControlItemlblFatorProdutoInsumo"
        Me.layoutControlItemlblFatorProdutoInsumo.Size = New System.Drawing.Size(40, 19)
        Me.layoutControlItemlblFatorProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblFatorProdutoInsumo.Text = "layoutControlItemlblFatorProdutoInsumo"
        Me.layoutControlItemlblFatorProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblFatorProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblFatorProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblValorUnitarioProdutoInsumo
        '
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.Control = Me.lblValorUnitarioProdutoInsumo
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.CustomizationFormText = "layoutControlItemlblValorUnitarioProdutoInsumo"
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.Location = New System.Drawing.Point(556, 0)
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.Name = "layoutControlItemlblValorUnitarioProdutoInsumo"
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.Size = New System.Drawing.Size(61, 19)
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.Text = "layoutControlItemlblValorUnitarioProdutoInsumo"
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblValorUnitarioProdutoInsumo.TextVisible = False
        '
        'layoutControlItemlblUnidadeVendaProdutoInsumo
        '
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.Control = Me.lblUnidadeVendaProdutoInsumo
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.CustomizationFormText = "layoutControlItemlblUnidadeVendaProdutoInsumo"
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.Location = New System.Drawing.Point(617, 0)
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.MinSize = New System.Drawing.Size(14, 14)
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.Name = "layoutControlItemlblUnidadeVendaProdutoInsumo"
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.Size = New System.Drawing.Size(62, 19)
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.Text = "layoutControlItemlblUnidadeVendaProdutoInsumo"
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.TextToControlDistance = 0
        Me.layoutControlItemlblUnidadeVendaProdutoInsumo.TextVisible = False
        '
        'layoutControlItembtnGravarInsumos
        '
        Me.layoutControlItembtnGravarInsumos.Control = btnGravarProdutoFichaTecnica
    End Sub


End Class
