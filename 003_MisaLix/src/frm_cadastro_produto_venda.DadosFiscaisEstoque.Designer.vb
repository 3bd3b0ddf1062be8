Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form do Designer
    'Pode ser modificado utilizando o Windows Form do Designer.  
    'Não o modifique com o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExportarBalanca)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnReajustePreco)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.pagEcommerce.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.pagEcommerce.Name = "pagEcommerce"
        Me.pagEcommerce.Text = "Ecommerce"
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnProdutoAdicinalEcommerce)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"TOLEDO", "FILIZOLA"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblTotalProduto)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblOperador)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.xtcTabGeral.Location = New System.Drawing.Point(2, 2)
        Me.xtcTabGeral.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.xtcTabGeral.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.xtcTabGeral.Name = "xtcTabGeral"
        Me.xtcTabGeral.SelectedTabPage = Me.xtpDadosProduto
        Me.xtcTabGeral.Size = New System.Drawing.Size(646, 471)
        Me.xtcTabGeral.TabIndex = 2
        Me.xtcTabGeral.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpDadosProduto, Me.xtpMontagem, Me.xtpEspeciais, Me.xtpCombo, Me.Aba_Montado, Me.Aba_Descricao, Me.xtpVinculacaoTabelaPreco, Me.Aba_Gw, Me.xtpBalanca, Me.Aba_Markup, Me.Aba_Industrializado, Me.xtpCentroCusto})
        Me.xtpDadosProduto.Controls.Add(Me.GroupControl5)
        Me.xtpDadosProduto.Controls.Add(Me.GroupControl4)
        Me.xtpDadosProduto.Controls.Add(Me.GroupControl3)
        Me.xtpDadosProduto.Controls.Add(Me.GroupControl2)
        Me.xtpDadosProduto.Image = CType(resources.GetObject("xtpDadosProduto.Image"), System.Drawing.Image)
        Me.xtpDadosProduto.Name = "xtpDadosProduto"
        Me.xtpDadosProduto.Size = New System.Drawing.Size(640, 415)
        Me.xtpDadosProduto.Text = "Produto"
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.LabelControl44)
        Me.GroupControl5.Controls.Add(Me.txtDiasVencimento)
        Me.GroupControl5.Controls.Add(Me.btnAdicionarUnidadeVendaCompra)
        Me.GroupControl5.Controls.Add(Me.GroupControl1)
        Me.GroupControl5.Controls.Add(Me.LabelControl24)
        Me.GroupControl5.Controls.Add(Me.txtEstoqueMinimo)
        Me.GroupControl5.Controls.Add(Me.LabelControl25)
        Me.GroupControl5.Controls.Add(Me.LabelControl23)
        Me.GroupControl5.Controls.Add(Me.txtCodigoReferencia)
        Me.GroupControl5.Controls.Add(Me.txtFator)
        Me.GroupControl5.Controls.Add(Me.LabelControl22)
        Me.GroupControl5.Controls.Add(Me.txtPrecoCompra)
        Me.GroupControl5.Controls.Add(Me.cmbUnidadeVenda)
        Me.GroupControl5.Controls.Add(Me.cmbUnidadeCompra)
        Me.GroupControl5.Controls.Add(Me.LabelControl3)
        Me.GroupControl5.Controls.Add(Me.LabelControl21)
        Me.GroupControl5.Location = New System.Drawing.Point(3, 177)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(632, 65)
        Me.GroupControl5.TabIndex = 15
        Me.GroupControl5.Text = "Dados Estoque"
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Location = New System.Drawing.Point(401, 24)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl44.TabIndex = 20
        Me.LabelControl44.Text = "Dias Vencimento"
        Me.txtDiasVencimento.Location = New System.Drawing.Point(400, 38)
        Me.txtDiasVencimento.MenuManager = Me.RibbonControl1
        Me.txtDiasVencimento.Name = "txtDiasVencimento"
        Me.txtDiasVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasVencimento.Properties.Appearance.Options.UseFont = True
        Me.txtDiasVencimento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiasVencimento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiasVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiasVencimento.Properties.MaxLength = 3
        Me.txtDiasVencimento.Size = New System.Drawing.Size(95, 20)
        Me.txtDiasVencimento.TabIndex = 18
        Me.btnAdicionarUnidadeVendaCompra.Image = CType(resources.GetObject("btnAdicionarUnidadeVendaCompra.Image"), System.Drawing.Image)
        Me.btnAdicionarUnidadeVendaCompra.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionarUnidadeVendaCompra.Location = New System.Drawing.Point(202, 35)
        Me.btnAdicionarUnidadeVendaCompra.Name = "btnAdicionarUnidadeVendaCompra"
        Me.btnAdicionarUnidadeVendaCompra.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionarUnidadeVendaCompra.TabIndex = 25
        Me.btnAdicionarUnidadeVendaCompra.TabStop = False
        Me.btnAdicionarUnidadeVendaCompra.ToolTip = "Adiciona Unidade de Venda / Compra"
        Me.GroupControl1.Location = New System.Drawing.Point(634, 41)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(353, 66)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Opção de Procura"
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Location = New System.Drawing.Point(321, 24)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl24.TabIndex = 15
        Me.LabelControl24.Text = "Est. Mínimo"
        Me.txtEstoqueMinimo.Location = New System.Drawing.Point(321, 38)
        Me.txtEstoqueMinimo.MenuManager = Me.RibbonControl1
        Me.txtEstoqueMinimo.Name = "txtEstoqueMinimo"
        Me.txtEstoqueMinimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstoqueMinimo.Properties.Appearance.Options.UseFont = True
        Me.txtEstoqueMinimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtEstoqueMinimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtEstoqueMinimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEstoqueMinimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEstoqueMinimo.Size = New System.Drawing.Size(73, 20)
        Me.txtEstoqueMinimo.TabIndex = 17
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Location = New System.Drawing.Point(501, 24)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl25.TabIndex = 20
        Me.LabelControl25.Text = "Código Barras"
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Location = New System.Drawing.Point(83, 24)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl23.TabIndex = 13
        Me.LabelControl23.Text = "Fator"
        Me.txtCodigoReferencia.Location = New System.Drawing.Point(501, 38)
        Me.txtCodigoReferencia.MenuManager = Me.RibbonControl1
        Me.txtCodigoReferencia.Name = "txtCodigoReferencia"
        Me.txtCodigoReferencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoReferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoReferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoReferencia.Size = New System.Drawing.Size(126, 20)
        Me.txtCodigoReferencia.TabIndex = 19
        Me.txtFator.Location = New System.Drawing.Point(83, 38)
        Me.txtFator.MenuManager = Me.RibbonControl1
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.Properties.Appearance.Options.UseFont = True
        Me.txtFator.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFator.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFator.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFator.Size = New System.Drawing.Size(49, 20)
        Me.txtFator.TabIndex = 14
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Location = New System.Drawing.Point(236, 24)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl22.TabIndex = 11
        Me.LabelControl22.Text = "Preço Compra"
        Me.txtPrecoCompra.Location = New System.Drawing.Point(235, 38)
        Me.txtPrecoCompra.MenuManager = Me.RibbonControl1
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.Properties.Appearance.Options.UseFont = True
        Me.txtPrecoCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecoCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPrecoCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtPrecoCompra.TabIndex = 16
        Me.cmbUnidadeVenda.Location = New System.Drawing.Point(138, 38)
        Me.cmbUnidadeVenda.MenuManager = Me.RibbonControl1
        Me.cmbUnidadeVenda.Name = "cmbUnidadeVenda"
        Me.cmbUnidadeVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnidadeVenda.Properties.Appearance.Options.UseFont = True
        Me.cmbUnidadeVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbUnidadeVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbUnidadeVenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUnidadeVenda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbUnidadeVenda.Size = New System.Drawing.Size(60, 20)
        Me.cmbUnidadeVenda.TabIndex = 15
        Me.cmbUnidadeCompra.Location = New System.Drawing.Point(7, 38)
        Me.cmbUnidadeCompra.MenuManager = Me.RibbonControl1
        Me.cmbUnidadeCompra.Name = "cmbUnidadeCompra"
        Me.cmbUnidadeCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnidadeCompra.Properties.Appearance.Options.UseFont = True
        Me.cmbUnidadeCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbUnidadeCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbUnidadeCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUnidadeCompra.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbUnidadeCompra.Size = New System.Drawing.Size(70, 20)
        Me.cmbUnidadeCompra.TabIndex = 13
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(138, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Und.Venda"
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl21.TabIndex = 10
        Me.LabelControl21.Text = "Und.Compra"
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.lblDescricaoCest)
        Me.GroupControl4.Controls.Add(Me.btnNovoCodigoCest)
        Me.GroupControl4.Controls.Add(Me.cmbCodigoCest)
        Me.GroupControl4.Controls.Add(Me.btnAdicionaIssMunicipal)
        Me.GroupControl4.Controls.Add(Me.btnAdicionaIssFederal)
        Me.GroupControl4.Controls.Add(Me.btnAdicionarNcm)
        Me.GroupControl4.Controls.Add(Me.btnAdicionarCfopFora)
        Me.GroupControl4.Controls.Add(Me.btnAdicionaCfopSaidaEntrada)
        Me.GroupControl4.Controls.Add(Me.btnAdicionaGrupoFiscalNFe)
        Me.GroupControl4.Controls.Add(Me.btnAdicionaGrupoFiscalNFCeSat)
        Me.GroupControl4.Controls.Add(Me.cmbGrupoFiscalNFe)
        Me.GroupControl4.Controls.Add(Me.LabelControl20)
        Me.GroupControl4.Controls.Add(Me.cmbCfopFora)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Controls.Add(Me.cmbCfopDentro)
        Me.GroupControl4.Controls.Add(Me.LabelControl18)
        Me.GroupControl4.Controls.Add(Me.txtCodigoEAN)
        Me.GroupControl4.Controls.Add(Me.LabelControl17)
        Me.GroupControl4.Controls.Add(Me.txtCodigoIssMunicipal)
        Me.GroupControl4.Controls.Add(Me.LabelControl16)
        Me.GroupControl4.Controls.Add(Me.txtCodigoIssFederal)
        Me.GroupControl4.Controls.Add(Me.LabelControl15)
        Me.GroupControl4.Controls.Add(Me.txtCodigoNcm)
        Me.GroupControl4.Controls.Add(Me.LabelControl14)
        Me.GroupControl4.Controls.Add(Me.cmbOrigemMercadoria)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.cmbGrupoFiscalSat)
        Me.GroupControl4.Controls.Add(Me.LabelControl12)
        Me.GroupControl4.Controls.Add(Me.cmbTributo)
        Me.GroupControl4.Controls.Add(Me.cmbIPTT)
        Me.GroupControl4.Controls.Add(Me.LabelControl9)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.LabelControl10)
        Me.GroupControl4.Controls.Add(Me.LabelControl11)
        Me.GroupControl4.Controls.Add(Me.txtAliquota)
        Me.GroupControl4.Controls.Add(Me.cmbIAT)
        Me.GroupControl4.Location = New System.Drawing.Point(3, 248)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(632, 162)
        Me.GroupControl4.TabIndex = 20
        Me.GroupControl4.Text = "Dados Fiscais"
        Me.lblDescricaoCest.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoCest.Location = New System.Drawing.Point(259, 71)
        Me.lblDescricaoCest.Name = "lblDescricaoCest"
        Me.lblDescricaoCest.Size = New System.Drawing.Size(66, 13)
        Me.lblDescricaoCest.TabIndex = 50
        Me.lblDescricaoCest.Text = "Código Cest"
        Me.btnNovoCodigoCest.Image = CType(resources.GetObject("btnNovoCodigoCest.Image"), System.Drawing.Image)
        Me.btnNovoCodigoCest.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnNovoCodigoCest.Location = New System.Drawing.Point(362, 87)
        Me.btnNovoCodigoCest.Name = "btnNovoCodigoCest"
        Me.btnNovoCodigoCest.Size = New System.Drawing.Size(27, 23)
        Me.btnNovoCodigoCest.TabIndex = 49
        Me.btnNovoCodigoCest.TabStop = False
        Me.btnNovoCodigoCest.ToolTip = "Adiciona Código Cest"
        Me.cmbCodigoCest.Location = New System.Drawing.Point(258, 90)
        Me.cmbCodigoCest.MenuManager = Me.RibbonControl1
        Me.cmbCodigoCest.Name = "cmbCodigoCest"
        Me.cmbCodigoCest.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodigoCest.Properties.Appearance.Options.UseFont = True
        Me.cmbCodigoCest.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCodigoCest.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCodigoCest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCodigoCest.Size = New System.Drawing.Size(100, 20)
        Me.cmbCodigoCest.TabIndex = 28
        Me.btnAdicionaIssMunicipal.Image = CType(resources.GetObject("btnAdicionaIssMunicipal.Image"), System.Drawing.Image)
        Me.btnAdicionaIssMunicipal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaIssMunicipal.Location = New System.Drawing.Point(600, 87)
        Me.btnAdicionaIssMunicipal.Name = "btnAdicionaIssMunicipal"
        Me.btnAdicionaIssMunicipal.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaIssMunicipal.TabIndex = 47
        Me.btnAdicionaIssMunicipal.TabStop = False
        Me.btnAdicionaIssMunicipal.ToolTip = "Adiciona Iss"
        Me.btnAdicionaIssFederal.Image = CType(resources.GetObject("btnAdicionaIssFederal.Image"), System.Drawing.Image)
        Me.btnAdicionaIssFederal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaIssFederal.Location = New System.Drawing.Point(481, 88)
        Me.btnAdicionaIssFederal.Name = "btnAdicionaIssFederal"
        Me.btnAdicionaIssFederal.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaIssFederal.TabIndex = 46
        Me.btnAdicionaIssFederal.TabStop = False
        Me.btnAdicionaIssFederal.ToolTip = "Adiciona Iss"
        Me.btnAdicionarNcm.Image = CType(resources.GetObject("btnAdicionarNcm.Image"), System.Drawing.Image)
        Me.btnAdicionarNcm.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionarNcm.Location = New System.Drawing.Point(226, 88)
        Me.btnAdicionarNcm.Name = "btnAdicionarNcm"
        Me.btnAdicionarNcm.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionarNcm.TabIndex = 45
        Me.btnAdicionarNcm.TabStop = False
        Me.btnAdicionarNcm.ToolTip = "Adiciona Ncm"
        Me.btnAdicionarCfopFora.Image = CType(resources.GetObject("btnAdicionarCfopFora.Image"), System.Drawing.Image)
        Me.btnAdicionarCfopFora.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionarCfopFora.Location = New System.Drawing.Point(598, 0)
        Me.btnAdicionarCfopFora.Name = "btnAdicionarCfopFora"
        Me.btnAdicionarCfopFora.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionarCfopFora.TabIndex = 44
        Me.btnAdicionarCfopFora.TabStop = False
        Me.btnAdicionarCfopFora.ToolTip = "Adiciona Cfop de Saída ou Entrada"
        Me.btnAdicionarCfopFora.Visible = False
        Me.btnAdicionaCfopSaidaEntrada.Image = CType(resources.GetObject("btnAdicionaCfopSaidaEntrada.Image"), System.Drawing.Image)
        Me.btnAdicionaCfopSaidaEntrada.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaCfopSaidaEntrada.Location = New System.Drawing.Point(598, 40)
        Me.btnAdicionaCfopSaidaEntrada.Name = "btnAdicionaCfopSaidaEntrada"
        Me.btnAdicionaCfopSaidaEntrada.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaCfopSaidaEntrada.TabIndex = 43
        Me.btnAdicionaCfopSaidaEntrada.TabStop = False
        Me.btnAdicionaCfopSaidaEntrada.ToolTip = "Adiciona Cfop de Saída ou Entrada"
        Me.btnAdicionaGrupoFiscalNFe.Image = CType(resources.GetObject("btnAdicionaGrupoFiscalNFe.Image"), System.Drawing.Image)
        Me.btnAdicionaGrupoFiscalNFe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaGrupoFiscalNFe.Location = New System.Drawing.Point(603, 133)
        Me.btnAdicionaGrupoFiscalNFe.Name = "btnAdicionaGrupoFiscalNFe"
        Me.btnAdicionaGrupoFiscalNFe.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaGrupoFiscalNFe.TabIndex = 42
        Me.btnAdicionaGrupoFiscalNFe.TabStop = False
        Me.btnAdicionaGrupoFiscalNFe.ToolTip = "Adiciona Grupo Fiscal"
        Me.btnAdicionaGrupoFiscalNFCeSat.Image = CType(resources.GetObject("btnAdicionaGrupoFiscalNFCeSat.Image"), System.Drawing.Image)
        Me.btnAdicionaGrupoFiscalNFCeSat.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAdicionaGrupoFiscalNFCeSat.Location = New System.Drawing.Point(433, 40)
        Me.btnAdicionaGrupoFiscalNFCeSat.Name = "btnAdicionaGrupoFiscalNFCeSat"
        Me.btnAdicionaGrupoFiscalNFCeSat.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaGrupoFiscalNFCeSat.TabIndex = 41
        Me.btnAdicionaGrupoFiscalNFCeSat.TabStop = False
        Me.btnAdicionaGrupoFiscalNFCeSat.ToolTip = "Adiciona Grupo Fiscal"
        Me.cmbGrupoFiscalNFe.Location = New System.Drawing.Point(412, 136)
        Me.cmbGrupoFiscalNFe.MenuManager = Me.RibbonControl1
        Me.cmbGrupoFiscalNFe.Name = "cmbGrupoFiscalNFe"
        Me.cmbGrupoFiscalNFe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGrupoFiscalNFe.Properties.Appearance.Options.UseFont = True
        Me.cmbGrupoFiscalNFe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoFiscalNFe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoFiscalNFe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoFiscalNFe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbGrupoFiscalNFe.Size = New System.Drawing.Size(185, 20)
        Me.cmbGrupoFiscalNFe.TabIndex = 32
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Location = New System.Drawing.Point(412, 117)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl20.TabIndex = 40
        Me.LabelControl20.Text = "Grupo Fiscal NFe"
        Me.cmbCfopFora.Location = New System.Drawing.Point(481, 2)
        Me.cmbCfopFora.MenuManager = Me.RibbonControl1
        Me.cmbCfopFora.Name = "cmbCfopFora"
        Me.cmbCfopFora.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfopFora.Properties.Appearance.Options.UseFont = True
        Me.cmbCfopFora.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopFora.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopFora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.cmbCfopFora.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 4
        Me.cmbCfopFora.Size = New System.Drawing.Size(111, 20)
        Me.cmbCfopFora.TabIndex = 32
        Me.cmbCfopFora.Visible = False
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Location = New System.Drawing.Point(376, 5)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl19.TabIndex = 38
        Me.LabelControl19.Text = "Cfop Fora do Estado"
        Me.LabelControl19.Visible = False
        Me.cmbCfopDentro.Location = New System.Drawing.Point(469, 43)
        Me.cmbCfopDentro.MenuManager = Me.RibbonControl1
        Me.cmbCfopDentro.Name = "cmbCfopDentro"
        Me.cmbCfopDentro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCfopDentro.Properties.Appearance.Options.UseFont = True
        Me.cmbCfopDentro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCfopDentro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCfopDentro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.cmbCfopDentro.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 4
        Me.cmbCfopDentro.Size = New System.Drawing.Size(125, 20)
        Me.cmbCfopDentro.TabIndex = 25
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Location = New System.Drawing.Point(469, 24)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl18.TabIndex = 36
        Me.LabelControl18.Text = "Cfop NFCe / Sat"
        Me.txtCodigoEAN.Location = New System.Drawing.Point(5, 136)
        Me.txtCodigoEAN.MenuManager = Me.RibbonControl1
        Me.txtCodigoEAN.Name = "txtCodigoEAN"
        Me.txtCodigoEAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEAN.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoEAN.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEAN.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEAN.Size = New System.Drawing.Size(401, 20)
        Me.txtCodigoEAN.TabIndex = 31
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Location = New System.Drawing.Point(8, 117)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl17.TabIndex = 33
        Me.LabelControl17.Text = "Código EAN"
        Me.txtCodigoIssMunicipal.Location = New System.Drawing.Point(512, 90)
        Me.txtCodigoIssMunicipal.MenuManager = Me.RibbonControl1
        Me.txtCodigoIssMunicipal.Name = "txtCodigoIssMunicipal"
        Me.txtCodigoIssMunicipal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIssMunicipal.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoIssMunicipal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoIssMunicipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoIssMunicipal.Size = New System.Drawing.Size(85, 20)
        Me.txtCodigoIssMunicipal.TabIndex = 30
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Location = New System.Drawing.Point(514, 71)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl16.TabIndex = 30
        Me.LabelControl16.Text = "Iss Municipal"
        Me.txtCodigoIssFederal.Location = New System.Drawing.Point(394, 90)
        Me.txtCodigoIssFederal.MenuManager = Me.RibbonControl1
        Me.txtCodigoIssFederal.Name = "txtCodigoIssFederal"
        Me.txtCodigoIssFederal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoIssFederal.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoIssFederal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoIssFederal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoIssFederal.Size = New System.Drawing.Size(83, 20)
        Me.txtCodigoIssFederal.TabIndex = 29
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Location = New System.Drawing.Point(398, 71)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl15.TabIndex = 27
        Me.LabelControl15.Text = "Iss Federal"
        Me.txtCodigoNcm.EditValue = ""
        Me.txtCodigoNcm.Location = New System.Drawing.Point(150, 90)
        Me.txtCodigoNcm.MenuManager = Me.RibbonControl1
        Me.txtCodigoNcm.Name = "txtCodigoNcm"
        Me.txtCodigoNcm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoNcm.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoNcm.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoNcm.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoNcm.Size = New System.Drawing.Size(71, 20)
        Me.txtCodigoNcm.TabIndex = 27
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Location = New System.Drawing.Point(150, 71)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl14.TabIndex = 24
        Me.LabelControl14.Text = "Código Ncm"
        Me.cmbOrigemMercadoria.Location = New System.Drawing.Point(7, 90)
        Me.cmbOrigemMercadoria.MenuManager = Me.RibbonControl1
        Me.cmbOrigemMercadoria.Name = "cmbOrigemMercadoria"
        Me.cmbOrigemMercadoria.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrigemMercadoria.Properties.Appearance.Options.UseFont = True
        Me.cmbOrigemMercadoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    End Sub

End Class
