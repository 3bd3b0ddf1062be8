Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Me.cmbOrigemMercadoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOrigemMercadoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOrigemMercadoria.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOrigemMercadoria.Size = New System.Drawing.Size(137, 20)
        Me.cmbOrigemMercadoria.TabIndex = 26
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Location = New System.Drawing.Point(7, 71)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(125, 13)
        Me.LabelControl13.TabIndex = 23
        Me.LabelControl13.Text = "Origem da Mercadoria"
        Me.cmbGrupoFiscalSat.Location = New System.Drawing.Point(287, 43)
        Me.cmbGrupoFiscalSat.MenuManager = Me.RibbonControl1
        Me.cmbGrupoFiscalSat.Name = "cmbGrupoFiscalSat"
        Me.cmbGrupoFiscalSat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGrupoFiscalSat.Properties.Appearance.Options.UseFont = True
        Me.cmbGrupoFiscalSat.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoFiscalSat.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoFiscalSat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoFiscalSat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGrupoFiscalSat.Size = New System.Drawing.Size(136, 20)
        Me.cmbGrupoFiscalSat.TabIndex = 24
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Location = New System.Drawing.Point(287, 24)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(129, 13)
        Me.LabelControl12.TabIndex = 21
        Me.LabelControl12.Text = "Grupo Fiscal NFCe / Sat"
        Me.cmbTributo.Location = New System.Drawing.Point(8, 43)
        Me.cmbTributo.MenuManager = Me.RibbonControl1
        Me.cmbTributo.Name = "cmbTributo"
        Me.cmbTributo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTributo.Properties.Appearance.Options.UseFont = True
        Me.cmbTributo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTributo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTributo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTributo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTributo.Size = New System.Drawing.Size(66, 20)
        Me.cmbTributo.TabIndex = 20
        Me.cmbTributo.ToolTip = "I=Produto Isento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T=Produto Tributado " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F=Substituição Tributaria " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N=Não Tributad" & _
            "o"
        Me.cmbIPTT.Location = New System.Drawing.Point(215, 43)
        Me.cmbIPTT.MenuManager = Me.RibbonControl1
        Me.cmbIPTT.Name = "cmbIPTT"
        Me.cmbIPTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIPTT.Properties.Appearance.Options.UseFont = True
        Me.cmbIPTT.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIPTT.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIPTT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIPTT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIPTT.Size = New System.Drawing.Size(66, 20)
        Me.cmbIPTT.TabIndex = 23
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 14
        Me.LabelControl9.Text = "Tributo"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Location = New System.Drawing.Point(80, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "Aliquota"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(158, 24)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl10.TabIndex = 17
        Me.LabelControl10.Text = "IAT"
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(215, 24)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl11.TabIndex = 19
        Me.LabelControl11.Text = "IPTT"
        Me.txtAliquota.Location = New System.Drawing.Point(80, 43)
        Me.txtAliquota.MenuManager = Me.RibbonControl1
        Me.txtAliquota.Name = "txtAliquota"
        Me.txtAliquota.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquota.Properties.Appearance.Options.UseFont = True
        Me.txtAliquota.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquota.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquota.Size = New System.Drawing.Size(72, 20)
        Me.txtAliquota.TabIndex = 21
        Me.cmbIAT.Location = New System.Drawing.Point(158, 43)
        Me.cmbIAT.MenuManager = Me.RibbonControl1
        Me.cmbIAT.Name = "cmbIAT"
        Me.cmbIAT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIAT.Properties.Appearance.Options.UseFont = True
        Me.cmbIAT.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIAT.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIAT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIAT.Size = New System.Drawing.Size(51, 20)
        Me.cmbIAT.TabIndex = 22
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.chkEcommerce)
        Me.GroupControl3.Controls.Add(Me.chkCobrarServico)
        Me.GroupControl3.Controls.Add(Me.chkSoftwareCobrado)
        Me.GroupControl3.Controls.Add(Me.chkServicoGw)
        Me.GroupControl3.Controls.Add(Me.chkSoftwareGw)
        Me.GroupControl3.Controls.Add(Me.chkServico)
        Me.GroupControl3.Controls.Add(Me.chkProducao)
        Me.GroupControl3.Controls.Add(Me.chkEstoque)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 120)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(632, 51)
        Me.GroupControl3.TabIndex = 8
        Me.GroupControl3.Text = "Configuração do Produto / Serviço"
        Me.chkEcommerce.Location = New System.Drawing.Point(338, 24)
        Me.chkEcommerce.MenuManager = Me.RibbonControl1
        Me.chkEcommerce.Name = "chkEcommerce"
        Me.chkEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEcommerce.Properties.Appearance.Options.UseFont = True
        Me.chkEcommerce.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkEcommerce.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkEcommerce.Properties.Caption = "E-Commerce"
        Me.chkEcommerce.Size = New System.Drawing.Size(100, 19)
        Me.chkEcommerce.TabIndex = 10
        Me.chkCobrarServico.Location = New System.Drawing.Point(229, 24)
        Me.chkCobrarServico.MenuManager = Me.RibbonControl1
        Me.chkCobrarServico.Name = "chkCobrarServico"
        Me.chkCobrarServico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobrarServico.Properties.Appearance.Options.UseFont = True
        Me.chkCobrarServico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkCobrarServico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkCobrarServico.Properties.Caption = "Cobrar Serviço"
        Me.chkCobrarServico.Size = New System.Drawing.Size(108, 19)
        Me.chkCobrarServico.TabIndex = 9
        Me.chkSoftwareCobrado.Location = New System.Drawing.Point(552, 24)
        Me.chkSoftwareCobrado.MenuManager = Me.RibbonControl1
        Me.chkSoftwareCobrado.Name = "chkSoftwareCobrado"
        Me.chkSoftwareCobrado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoftwareCobrado.Properties.Appearance.Options.UseFont = True
        Me.chkSoftwareCobrado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkSoftwareCobrado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkSoftwareCobrado.Properties.Caption = "Cobrado"
        Me.chkSoftwareCobrado.Size = New System.Drawing.Size(78, 19)
        Me.chkSoftwareCobrado.TabIndex = 13
        Me.chkSoftwareCobrado.Visible = False
        Me.chkServicoGw.Location = New System.Drawing.Point(490, 24)
        Me.chkServicoGw.MenuManager = Me.RibbonControl1
        Me.chkServicoGw.Name = "chkServicoGw"
        Me.chkServicoGw.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkServicoGw.Properties.Appearance.Options.UseFont = True
        Me.chkServicoGw.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkServicoGw.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkServicoGw.Properties.Caption = "Serviço"
        Me.chkServicoGw.Size = New System.Drawing.Size(65, 19)
        Me.chkServicoGw.TabIndex = 12
        Me.chkServicoGw.Visible = False
        Me.chkSoftwareGw.Location = New System.Drawing.Point(427, 24)
        Me.chkSoftwareGw.MenuManager = Me.RibbonControl1
        Me.chkSoftwareGw.Name = "chkSoftwareGw"
        Me.chkSoftwareGw.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoftwareGw.Properties.Appearance.Options.UseFont = True
        Me.chkSoftwareGw.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkSoftwareGw.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkSoftwareGw.Properties.Caption = "St Gw"
        Me.chkSoftwareGw.Size = New System.Drawing.Size(55, 19)
        Me.chkSoftwareGw.TabIndex = 11
        Me.chkSoftwareGw.Visible = False
        Me.chkServico.Location = New System.Drawing.Point(158, 24)
        Me.chkServico.MenuManager = Me.RibbonControl1
        Me.chkServico.Name = "chkServico"
        Me.chkServico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkServico.Properties.Appearance.Options.UseFont = True
        Me.chkServico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkServico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkServico.Properties.Caption = "Serviço"
        Me.chkServico.Size = New System.Drawing.Size(67, 19)
        Me.chkServico.TabIndex = 8
        Me.chkProducao.Location = New System.Drawing.Point(77, 24)
        Me.chkProducao.MenuManager = Me.RibbonControl1
        Me.chkProducao.Name = "chkProducao"
        Me.chkProducao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProducao.Properties.Appearance.Options.UseFont = True
        Me.chkProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkProducao.Properties.Caption = "Produção"
        Me.chkProducao.Size = New System.Drawing.Size(75, 19)
        Me.chkProducao.TabIndex = 7
        Me.chkEstoque.Location = New System.Drawing.Point(5, 24)
        Me.chkEstoque.MenuManager = Me.RibbonControl1
        Me.chkEstoque.Name = "chkEstoque"
        Me.chkEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstoque.Properties.Appearance.Options.UseFont = True
        Me.chkEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkEstoque.Properties.Caption = "Estoque"
        Me.chkEstoque.Size = New System.Drawing.Size(75, 19)
        Me.chkEstoque.TabIndex = 6
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.btnAbreImagem)
        Me.GroupControl2.Controls.Add(Me.btnDeletaImagem)
        Me.GroupControl2.Controls.Add(Me.btnAdicionaSetoresImpressao)
        Me.GroupControl2.Controls.Add(Me.pctImagem)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.txtCodigo)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtDescricao)
        Me.GroupControl2.Controls.Add(Me.cmbSetorImpressao)
        Me.GroupControl2.Controls.Add(Me.btnAbreConsultaGrupo)
        Me.GroupControl2.Controls.Add(Me.txtSubGrupo)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtPrecoVenda)
        Me.GroupControl2.Controls.Add(Me.txtGrupo)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(632, 111)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Produto / Serviço"
        Me.btnAbreImagem.Image = CType(resources.GetObject("btnAbreImagem.Image"), System.Drawing.Image)
        Me.btnAbreImagem.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAbreImagem.Location = New System.Drawing.Point(567, 79)
        Me.btnAbreImagem.Name = "btnAbreImagem"
        Me.btnAbreImagem.Size = New System.Drawing.Size(27, 23)
        Me.btnAbreImagem.TabIndex = 21
        Me.btnAbreImagem.TabStop = False
        Me.btnAbreImagem.ToolTip = "Localiza uma imagem para o produto / serviço"
        Me.btnDeletaImagem.Image = CType(resources.GetObject("btnDeletaImagem.Image"), System.Drawing.Image)
        Me.btnDeletaImagem.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDeletaImagem.Location = New System.Drawing.Point(600, 79)
        Me.btnDeletaImagem.Name = "btnDeletaImagem"
        Me.btnDeletaImagem.Size = New System.Drawing.Size(27, 23)
        Me.btnDeletaImagem.TabIndex = 22
        Me.btnDeletaImagem.TabStop = False
        Me.btnDeletaImagem.ToolTip = "Exclui uma imagem do produto / serviço"
        Me.btnAdicionaSetoresImpressao.Image = CType(resources.GetObject("btnAdicionaSetoresImpressao.Image"), System.Drawing.Image)
        Me.btnAdicionaSetoresImpressao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionaSetoresImpressao.Location = New System.Drawing.Point(444, 79)
        Me.btnAdicionaSetoresImpressao.Name = "btnAdicionaSetoresImpressao"
        Me.btnAdicionaSetoresImpressao.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaSetoresImpressao.TabIndex = 24
        Me.btnAdicionaSetoresImpressao.TabStop = False
        Me.btnAdicionaSetoresImpressao.ToolTip = "Adiciona Setores de Impressão"
        Me.pctImagem.Location = New System.Drawing.Point(477, 27)
        Me.pctImagem.MenuManager = Me.RibbonControl1
        Me.pctImagem.Name = "pctImagem"
        Me.pctImagem.Properties.ShowMenu = False
        Me.pctImagem.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pctImagem.Size = New System.Drawing.Size(150, 75)
        Me.pctImagem.TabIndex = 23
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(6, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Código"
        Me.txtCodigo.Location = New System.Drawing.Point(5, 43)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Size = New System.Drawing.Size(86, 20)
        Me.txtCodigo.TabIndex = 1
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(97, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Descrição"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(311, 69)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl7.TabIndex = 18
        Me.LabelControl7.Text = "Setor de Impressão"
        Me.txtDescricao.Location = New System.Drawing.Point(97, 43)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Properties.Appearance.Options.UseFont = True
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Size = New System.Drawing.Size(273, 20)
        Me.txtDescricao.TabIndex = 2
        Me.cmbSetorImpressao.Location = New System.Drawing.Point(311, 82)
        Me.cmbSetorImpressao.MenuManager = Me.RibbonControl1
        Me.cmbSetorImpressao.Name = "cmbSetorImpressao"
        Me.cmbSetorImpressao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSetorImpressao.Properties.Appearance.Options.UseFont = True
        Me.cmbSetorImpressao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSetorImpressao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSetorImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetorImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSetorImpressao.Size = New System.Drawing.Size(127, 20)
        Me.cmbSetorImpressao.TabIndex = 5
        Me.btnAbreConsultaGrupo.Image = CType(resources.GetObject("btnAbreConsultaGrupo.Image"), System.Drawing.Image)
        Me.btnAbreConsultaGrupo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAbreConsultaGrupo.Location = New System.Drawing.Point(158, 79)
        Me.btnAbreConsultaGrupo.Name = "btnAbreConsultaGrupo"
        Me.btnAbreConsultaGrupo.Size = New System.Drawing.Size(27, 23)
        Me.btnAbreConsultaGrupo.TabIndex = 15
        Me.btnAbreConsultaGrupo.TabStop = False
        Me.btnAbreConsultaGrupo.ToolTip = "Seleciona os Grupo / Subgrupos Cadastrados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2 - no campo Grupo Abre o Atalho)"
        Me.txtSubGrupo.Enabled = False
        Me.txtSubGrupo.Location = New System.Drawing.Point(191, 82)
        Me.txtSubGrupo.MenuManager = Me.RibbonControl1
        Me.txtSubGrupo.Name = "txtSubGrupo"
        Me.txtSubGrupo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubGrupo.Size = New System.Drawing.Size(114, 20)
        Me.txtSubGrupo.TabIndex = 77
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(376, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "Preço Venda"
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(191, 69)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl6.TabIndex = 13
        Me.LabelControl6.Text = "SubGrupo"
        Me.txtPrecoVenda.EditValue = ""
        Me.txtPrecoVenda.Location = New System.Drawing.Point(376, 43)
        Me.txtPrecoVenda.MenuManager = Me.RibbonControl1
        Me.txtPrecoVenda.Name = "txtPrecoVenda"
        Me.txtPrecoVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoVenda.Properties.Appearance.Options.UseFont = True
        Me.txtPrecoVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecoVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecoVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPrecoVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPrecoVenda.Size = New System.Drawing.Size(95, 20)
        Me.txtPrecoVenda.TabIndex = 3
        Me.txtGrupo.Location = New System.Drawing.Point(5, 82)
        Me.txtGrupo.MenuManager = Me.RibbonControl1
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupo.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtGrupo.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtGrupo.Properties.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(146, 20)
        Me.txtGrupo.TabIndex = 4
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(5, 69)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "Grupo"
        Me.xtpMontagem.Controls.Add(Me.GroupControl6)
        Me.xtpMontagem.Image = CType(resources.GetObject("xtpMontagem.Image"), System.Drawing.Image)
        Me.xtpMontagem.Name = "xtpMontagem"
        Me.xtpMontagem.Size = New System.Drawing.Size(640, 415)
        Me.xtpMontagem.Text = "Complemento"
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.grupoTamanho)
        Me.GroupControl6.Controls.Add(Me.chkMontagem)
        Me.GroupControl6.Controls.Add(Me.btnMontagemGravar)
        Me.GroupControl6.Controls.Add(Me.grdControlMontagem)
        Me.GroupControl6.Controls.Add(Me.cmbMontagemSubGrupo)
        Me.GroupControl6.Controls.Add(Me.LabelControl29)
        Me.GroupControl6.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(632, 409)
        Me.GroupControl6.TabIndex = 6
        Me.GroupControl6.Text = "Montagem de Produto /Serviço"
        Me.grupoTamanho.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoTamanho.AppearanceCaption.Options.UseFont = True
        Me.grupoTamanho.Controls.Add(Me.grdControlTamanhos)
        Me.grupoTamanho.Controls.Add(Me.btnGravaTamanhoEcommerce)
        Me.grupoTamanho.Controls.Add(Me.LabelControl68)
        Me.grupoTamanho.Controls.Add(Me.txtTituloTamanhoEcommerce)
        Me.grupoTamanho.Controls.Add(Me.lblDescricaoProdutoEcommerce)
        Me.grupoTamanho.Controls.Add(Me.LabelControl66)
        Me.grupoTamanho.Controls.Add(Me.LabelControl26)
        Me.grupoTamanho.Controls.Add(Me.txtCodigoProdutoEcommerce)
        Me.grupoTamanho.Location = New System.Drawing.Point(8, 218)
        Me.grupoTamanho.Name = "grupoTamanho"
        Me.grupoTamanho.Size = New System.Drawing.Size(619, 186)
        Me.grupoTamanho.TabIndex = 19
        Me.grupoTamanho.Text = "Tamanhos"
        Me.grdControlTamanhos.Location = New System.Drawing.Point(5, 69)
        Me.grdControlTamanhos.MainView = Me.grdViewTamanhos
        Me.grdControlTamanhos.MenuManager = Me.RibbonControl1
        Me.grdControlTamanhos.Name = "grdControlTamanhos"
        Me.grdControlTamanhos.Size = New System.Drawing.Size(614, 112)
        Me.grdControlTamanhos.TabIndex = 19
        Me.grdControlTamanhos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTamanhos})
        Me.grdViewTamanhos.GridControl = Me.grdControlTamanhos
        Me.grdViewTamanhos.Name = "grdViewTamanhos"
        Me.btnGravaTamanhoEcommerce.Image = CType(resources.GetObject("btnGravaTamanhoEcommerce.Image"), System.Drawing.Image)
        Me.btnGravaTamanhoEcommerce.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaTamanhoEcommerce.Location = New System.Drawing.Point(587, 40)
        Me.btnGravaTamanhoEcommerce.Name = "btnGravaTamanhoEcommerce"
        Me.btnGravaTamanhoEcommerce.Size = New System.Drawing.Size(27, 23)
        Me.btnGravaTamanhoEcommerce.TabIndex = 18
        Me.btnGravaTamanhoEcommerce.ToolTip = "Gravar item"
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Location = New System.Drawing.Point(465, 24)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl68.TabIndex = 15
        Me.LabelControl68.Text = "Título(ex: Pequeno)"
        Me.txtTituloTamanhoEcommerce.Location = New System.Drawing.Point(465, 43)
        Me.txtTituloTamanhoEcommerce.MenuManager = Me.RibbonControl1
        Me.txtTituloTamanhoEcommerce.Name = "txtTituloTamanhoEcommerce"
        Me.txtTituloTamanhoEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloTamanhoEcommerce.Properties.Appearance.Options.UseFont = True
        Me.txtTituloTamanhoEcommerce.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloTamanhoEcommerce.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloTamanhoEcommerce.Properties.MaxLength = 12
        Me.txtTituloTamanhoEcommerce.Size = New System.Drawing.Size(116, 20)
        Me.txtTituloTamanhoEcommerce.TabIndex = 14
        Me.lblDescricaoProdutoEcommerce.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProdutoEcommerce.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescricaoProdutoEcommerce.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoProdutoEcommerce.Location = New System.Drawing.Point(127, 43)
        Me.lblDescricaoProdutoEcommerce.Name = "lblDescricaoProdutoEcommerce"
        Me.lblDescricaoProdutoEcommerce.Size = New System.Drawing.Size(332, 20)
        Me.lblDescricaoProdutoEcommerce.TabIndex = 13
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Location = New System.Drawing.Point(127, 24)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl66.TabIndex = 12
        Me.LabelControl66.Text = "Descrição do Produto"
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(116, 13)
        Me.LabelControl26.TabIndex = 11
        Me.LabelControl26.Text = "Código (F2 Consulta)"
        Me.txtCodigoProdutoEcommerce.Location = New System.Drawing.Point(5, 43)
        Me.txtCodigoProdutoEcommerce.MenuManager = Me.RibbonControl1
        Me.txtCodigoProdutoEcommerce.Name = "txtCodigoProdutoEcommerce"
        Me.txtCodigoProdutoEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProdutoEcommerce.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
