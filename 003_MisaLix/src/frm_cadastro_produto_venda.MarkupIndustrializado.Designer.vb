Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'chkGwBilheteiro
        '
        Me.chkGwBilheteiro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwBilheteiro.Properties.Appearance.Options.UseFont = True
        Me.chkGwBilheteiro.Properties.Caption = "Bilheteiro"
        Me.chkGwBilheteiro.Size = New System.Drawing.Size(86, 19)
        Me.chkGwBilheteiro.TabIndex = 8
        '
        'txtGwBalcao
        '
        Me.txtGwBalcao.Location = New System.Drawing.Point(432, 65)
        Me.txtGwBalcao.MenuManager = Me.RibbonControl1
        Me.txtGwBalcao.Name = "txtGwBalcao"
        Me.txtGwBalcao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwBalcao.Properties.Appearance.Options.UseFont = True
        Me.txtGwBalcao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwBalcao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwBalcao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwBalcao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwBalcao.Properties.MaxLength = 2
        Me.txtGwBalcao.Size = New System.Drawing.Size(48, 20)
        Me.txtGwBalcao.TabIndex = 7
        '
        'chkGwBalcao
        '
        Me.chkGwBalcao.Location = New System.Drawing.Point(365, 67)
        Me.chkGwBalcao.MenuManager = Me.RibbonControl1
        Me.chkGwBalcao.Name = "chkGwBalcao"
        Me.chkGwBalcao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwBalcao.Properties.Appearance.Options.UseFont = True
        Me.chkGwBalcao.Properties.Caption = "Balcão"
        Me.chkGwBalcao.Size = New System.Drawing.Size(74, 19)
        Me.chkGwBalcao.TabIndex = 6
        '
        'txtGwDelivery
        '
        Me.txtGwDelivery.Location = New System.Drawing.Point(311, 66)
        Me.txtGwDelivery.MenuManager = Me.RibbonControl1
        Me.txtGwDelivery.Name = "txtGwDelivery"
        Me.txtGwDelivery.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwDelivery.Properties.Appearance.Options.UseFont = True
        Me.txtGwDelivery.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwDelivery.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwDelivery.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwDelivery.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwDelivery.Properties.MaxLength = 2
        Me.txtGwDelivery.Size = New System.Drawing.Size(48, 20)
        Me.txtGwDelivery.TabIndex = 5
        '
        'chkGwDelivery
        '
        Me.chkGwDelivery.Location = New System.Drawing.Point(240, 65)
        Me.chkGwDelivery.MenuManager = Me.RibbonControl1
        Me.chkGwDelivery.Name = "chkGwDelivery"
        Me.chkGwDelivery.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwDelivery.Properties.Appearance.Options.UseFont = True
        Me.chkGwDelivery.Properties.Caption = "Delivery"
        Me.chkGwDelivery.Size = New System.Drawing.Size(74, 19)
        Me.chkGwDelivery.TabIndex = 4
        '
        'txtGwCartao
        '
        Me.txtGwCartao.Location = New System.Drawing.Point(186, 65)
        Me.txtGwCartao.MenuManager = Me.RibbonControl1
        Me.txtGwCartao.Name = "txtGwCartao"
        Me.txtGwCartao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwCartao.Properties.Appearance.Options.UseFont = True
        Me.txtGwCartao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwCartao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwCartao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwCartao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwCartao.Properties.MaxLength = 2
        Me.txtGwCartao.Size = New System.Drawing.Size(48, 20)
        Me.txtGwCartao.TabIndex = 3
        '
        'chkGwCartao
        '
        Me.chkGwCartao.Location = New System.Drawing.Point(118, 66)
        Me.chkGwCartao.MenuManager = Me.RibbonControl1
        Me.chkGwCartao.Name = "chkGwCartao"
        Me.chkGwCartao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwCartao.Properties.Appearance.Options.UseFont = True
        Me.chkGwCartao.Properties.Caption = "Cartão"
        Me.chkGwCartao.Size = New System.Drawing.Size(62, 19)
        Me.chkGwCartao.TabIndex = 2
        '
        'txtGwMesa
        '
        Me.txtGwMesa.Location = New System.Drawing.Point(64, 65)
        Me.txtGwMesa.MenuManager = Me.RibbonControl1
        Me.txtGwMesa.Name = "txtGwMesa"
        Me.txtGwMesa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGwMesa.Properties.Appearance.Options.UseFont = True
        Me.txtGwMesa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGwMesa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGwMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGwMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGwMesa.Properties.MaxLength = 2
        Me.txtGwMesa.Size = New System.Drawing.Size(48, 20)
        Me.txtGwMesa.TabIndex = 1
        '
        'chkGwMesa
        '
        Me.chkGwMesa.Location = New System.Drawing.Point(4, 65)
        Me.chkGwMesa.MenuManager = Me.RibbonControl1
        Me.chkGwMesa.Name = "chkGwMesa"
        Me.chkGwMesa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGwMesa.Properties.Appearance.Options.UseFont = True
        Me.chkGwMesa.Properties.Caption = "Mesa"
        Me.chkGwMesa.Size = New System.Drawing.Size(74, 19)
        Me.chkGwMesa.TabIndex = 0
        '
        'xtpBalanca
        '
        Me.xtpBalanca.Controls.Add(Me.GroupControl17)
        Me.xtpBalanca.Image = CType(resources.GetObject("xtpBalanca.Image"), System.Drawing.Image)
        Me.xtpBalanca.Name = "xtpBalanca"
        Me.xtpBalanca.Size = New System.Drawing.Size(640, 415)
        Me.xtpBalanca.Text = "Balança"
        '
        'GroupControl17
        '
        Me.GroupControl17.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl17.AppearanceCaption.Options.UseFont = True
        Me.GroupControl17.Controls.Add(Me.LabelControl47)
        Me.GroupControl17.Controls.Add(Me.txtCodigoEtiqueta)
        Me.GroupControl17.Controls.Add(Me.LabelControl46)
        Me.GroupControl17.Controls.Add(Me.txtCodigoDepartamento)
        Me.GroupControl17.Controls.Add(Me.LabelControl45)
        Me.GroupControl17.Controls.Add(Me.chkBalanca)
        Me.GroupControl17.Controls.Add(Me.txtReceita)
        Me.GroupControl17.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(632, 409)
        Me.GroupControl17.TabIndex = 8
        Me.GroupControl17.Text = "Receita"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Location = New System.Drawing.Point(137, 48)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl47.TabIndex = 27
        Me.LabelControl47.Text = "Código Etiqueta"
        '
        'txtCodigoEtiqueta
        '
        Me.txtCodigoEtiqueta.Location = New System.Drawing.Point(137, 67)
        Me.txtCodigoEtiqueta.MenuManager = Me.RibbonControl1
        Me.txtCodigoEtiqueta.Name = "txtCodigoEtiqueta"
        Me.txtCodigoEtiqueta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEtiqueta.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoEtiqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEtiqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEtiqueta.Properties.MaxLength = 2
        Me.txtCodigoEtiqueta.Size = New System.Drawing.Size(88, 20)
        Me.txtCodigoEtiqueta.TabIndex = 21
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Location = New System.Drawing.Point(7, 48)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl46.TabIndex = 25
        Me.LabelControl46.Text = "Código Departamento"
        '
        'txtCodigoDepartamento
        '
        Me.txtCodigoDepartamento.Location = New System.Drawing.Point(7, 67)
        Me.txtCodigoDepartamento.MenuManager = Me.RibbonControl1
        Me.txtCodigoDepartamento.Name = "txtCodigoDepartamento"
        Me.txtCodigoDepartamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoDepartamento.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoDepartamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoDepartamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoDepartamento.Properties.MaxLength = 2
        Me.txtCodigoDepartamento.Size = New System.Drawing.Size(124, 20)
        Me.txtCodigoDepartamento.TabIndex = 20
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Location = New System.Drawing.Point(7, 93)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(266, 13)
        Me.LabelControl45.TabIndex = 22
        Me.LabelControl45.Text = "Receita / Informação Extra (Max 250 caracter)"
        '
        'chkBalanca
        '
        Me.chkBalanca.Location = New System.Drawing.Point(5, 24)
        Me.chkBalanca.MenuManager = Me.RibbonControl1
        Me.chkBalanca.Name = "chkBalanca"
        Me.chkBalanca.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBalanca.Properties.Appearance.Options.UseFont = True
        Me.chkBalanca.Properties.Caption = "Habilitar Produto Balança"
        Me.chkBalanca.Size = New System.Drawing.Size(174, 19)
        Me.chkBalanca.TabIndex = 19
        '
        'txtReceita
        '
        Me.txtReceita.Location = New System.Drawing.Point(7, 112)
        Me.txtReceita.MenuManager = Me.RibbonControl1
        Me.txtReceita.Name = "txtReceita"
        Me.txtReceita.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceita.Properties.Appearance.Options.UseFont = True
        Me.txtReceita.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReceita.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReceita.Properties.MaxLength = 250
        Me.txtReceita.Size = New System.Drawing.Size(620, 286)
        Me.txtReceita.TabIndex = 22
        Me.txtReceita.UseOptimizedRendering = True
        '
        'Aba_Markup
        '
        Me.Aba_Markup.Controls.Add(Me.GroupControl18)
        Me.Aba_Markup.Controls.Add(Me.GroupControl14)
        Me.Aba_Markup.Image = CType(resources.GetObject("Aba_Markup.Image"), System.Drawing.Image)
        Me.Aba_Markup.Name = "Aba_Markup"
        Me.Aba_Markup.Size = New System.Drawing.Size(640, 415)
        Me.Aba_Markup.Text = "Markup"
        '
        'GroupControl18
        '
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.grdControlMarkup)
        Me.GroupControl18.Location = New System.Drawing.Point(3, 138)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(634, 274)
        Me.GroupControl18.TabIndex = 1
        Me.GroupControl18.Text = "Descritivo do Markup"
        '
        'grdControlMarkup
        '
        Me.grdControlMarkup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlMarkup.Location = New System.Drawing.Point(2, 21)
        Me.grdControlMarkup.MainView = Me.grdViewMarkup
        Me.grdControlMarkup.MenuManager = Me.RibbonControl1
        Me.grdControlMarkup.Name = "grdControlMarkup"
        Me.grdControlMarkup.Size = New System.Drawing.Size(630, 251)
        Me.grdControlMarkup.TabIndex = 0
        Me.grdControlMarkup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMarkup})
        '
        'grdViewMarkup
        '
        Me.grdViewMarkup.GridControl = Me.grdControlMarkup
        Me.grdViewMarkup.Name = "grdViewMarkup"
        '
        'GroupControl14
        '
        Me.GroupControl14.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl14.AppearanceCaption.Options.UseFont = True
        Me.GroupControl14.Controls.Add(Me.btnImprimirMarkup)
        Me.GroupControl14.Controls.Add(Me.LabelControl59)
        Me.GroupControl14.Controls.Add(Me.btnAdicionaMarkup)
        Me.GroupControl14.Controls.Add(Me.lblMarkupTotalCtv)
        Me.GroupControl14.Controls.Add(Me.LabelControl60)
        Me.GroupControl14.Controls.Add(Me.lblMarkupPrecoVenda)
        Me.GroupControl14.Controls.Add(Me.btnMarkupSalvar)
        Me.GroupControl14.Controls.Add(Me.LabelControl56)
        Me.GroupControl14.Controls.Add(Me.cmbMarkup)
        Me.GroupControl14.Controls.Add(Me.LabelControl57)
        Me.GroupControl14.Controls.Add(Me.lblMarkupFator)
        Me.GroupControl14.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl14.Name = "GroupControl14"
        Me.GroupControl14.Size = New System.Drawing.Size(634, 129)
        Me.GroupControl14.TabIndex = 0
        Me.GroupControl14.Text = "Grupo de Markup"
        '
        'btnImprimirMarkup
        '
        Me.btnImprimirMarkup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirMarkup.Appearance.Options.UseFont = True
        Me.btnImprimirMarkup.Image = CType(resources.GetObject("btnImprimirMarkup.Image"), System.Drawing.Image)
        Me.btnImprimirMarkup.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnImprimirMarkup.Location = New System.Drawing.Point(515, 35)
        Me.btnImprimirMarkup.Name = "btnImprimirMarkup"
        Me.btnImprimirMarkup.Size = New System.Drawing.Size(84, 28)
        Me.btnImprimirMarkup.TabIndex = 27
        Me.btnImprimirMarkup.Text = "Imprimir"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Location = New System.Drawing.Point(377, 74)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl59.TabIndex = 15
        Me.LabelControl59.Text = "Total(Ctv)%"
        Me.LabelControl59.Visible = False
        '
        'btnAdicionaMarkup
        '
        Me.btnAdicionaMarkup.Image = CType(resources.GetObject("btnAdicionaMarkup.Image"), System.Drawing.Image)
        Me.btnAdicionaMarkup.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdicionaMarkup.Location = New System.Drawing.Point(364, 40)
        Me.btnAdicionaMarkup.Name = "btnAdicionaMarkup"
        Me.btnAdicionaMarkup.Size = New System.Drawing.Size(27, 23)
        Me.btnAdicionaMarkup.TabIndex = 26
        Me.btnAdicionaMarkup.TabStop = False
        Me.btnAdicionaMarkup.ToolTip = "Adiciona grupo do markup"
        '
        'lblMarkupTotalCtv
        '
        Me.lblMarkupTotalCtv.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMarkupTotalCtv.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkupTotalCtv.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblMarkupTotalCtv.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMarkupTotalCtv.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMarkupTotalCtv.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblMarkupTotalCtv.Location = New System.Drawing.Point(377, 93)
        Me.lblMarkupTotalCtv.Name = "lblMarkupTotalCtv"
        Me.lblMarkupTotalCtv.Size = New System.Drawing.Size(89, 20)
        Me.lblMarkupTotalCtv.TabIndex = 14
        Me.lblMarkupTotalCtv.Visible = False
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Location = New System.Drawing.Point(7, 24)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(164, 13)
        Me.LabelControl60.TabIndex = 16
        Me.LabelControl60.Text = "Selecione o Grupo do Markup"
        '
        'lblMarkupPrecoVenda
        '
        Me.lblMarkupPrecoVenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMarkupPrecoVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkupPrecoVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblMarkupPrecoVenda.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMarkupPrecoVenda.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMarkupPrecoVenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblMarkupPrecoVenda.Location = New System.Drawing.Point(134, 93)
        Me.lblMarkupPrecoVenda.Name = "lblMarkupPrecoVenda"
        Me.lblMarkupPrecoVenda.Size = New System.Drawing.Size(143, 20)
        Me.lblMarkupPrecoVenda.TabIndex = 11
        '
        'btnMarkupSalvar
        '
        Me.btnMarkupSalvar.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarkupSalvar.Appearance.Options.UseFont = True
        Me.btnMarkupSalvar.Image = CType(resources.GetObject("btnMarkupSalvar.Image"), System.Drawing.Image)
        Me.btnMarkupSalvar.Location = New System.Drawing.Point(397, 35)
        Me.btnMarkupSalvar.Name = "btnMarkupSalvar"
        Me.btnMarkupSalvar.Size = New System.Drawing.Size(112, 28)
        Me.btnMarkupSalvar.TabIndex = 13
        Me.btnMarkupSalvar.Text = "Salvar Preço"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Location = New System.Drawing.Point(134, 74)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl56.TabIndex = 10
        Me.LabelControl56.Text = "Sugestão Preço de Venda"
        '
        'cmbMarkup
        '
        Me.cmbMarkup.Location = New System.Drawing.Point(7, 43)
        Me.cmbMarkup.MenuManager = Me.RibbonControl1
        Me.cmbMarkup.Name = "cmbMarkup"
        Me.cmbMarkup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMarkup.Properties.Appearance.Options.UseFont = True
        Me.cmbMarkup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMarkup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMarkup.Size = New System.Drawing.Size(351, 20)
        Me.cmbMarkup.TabIndex = 15
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Location = New System.Drawing.Point(7, 74)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl57.TabIndex = 8
        Me.LabelControl57.Text = "Fator Markup%"
        '
        'lblMarkupFator
        '
        Me.lblMarkupFator.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMarkupFator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkupFator.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblMarkupFator.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblMarkupFator.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblMarkupFator.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblMarkupFator.Location = New System.Drawing.Point(7, 93)
        Me.lblMarkupFator.Name = "lblMarkupFator"
        Me.lblMarkupFator.Size = New System.Drawing.Size(121, 20)
        Me.lblMarkupFator.TabIndex = 6
        '
        'Aba_Industrializado
        '
        Me.Aba_Industrializado.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Industrializado.Appearance.Header.Options.UseFont = True
        Me.Aba_Industrializado.Controls.Add(Me.GroupControl19)
        Me.Aba_Industrializado.Image = CType(resources.GetObject("Aba_Industrializado.Image"), System.Drawing.Image)
        Me.Aba_Industrializado.Name = "Aba_Industrializado"
        Me.Aba_Industrializado.Size = New System.Drawing.Size(640, 415)
        Me.Aba_Industrializado.Text = "Industrializado"
        '
        'GroupControl19
        '
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.lblAliquotaIpi)
        Me.GroupControl19.Controls.Add(Me.txtAliquotaIpi)
        Me.GroupControl19.Controls.Add(Me.LabelControl61)
        Me.GroupControl19.Controls.Add(Me.cmbIPI)
        Me.GroupControl19.Controls.Add(Me.LabelControl53)
        Me.GroupControl19.Controls.Add(Me.txtIpiCodigoEnquadramento)
        Me.GroupControl19.Controls.Add(Me.LabelControl52)
        Me.GroupControl19.Controls.Add(Me.txtIpiQuantidadeSelo)
        Me.GroupControl19.Controls.Add(Me.LabelControl51)
        Me.GroupControl19.Controls.Add(Me.txtIpiCodigoSelo)
        Me.GroupControl19.Controls.Add(Me.LabelControl49)
        Me.GroupControl19.Controls.Add(Me.txtIpiCnpj)
        Me.GroupControl19.Controls.Add(Me.LabelControl48)
        Me.GroupControl19.Controls.Add(Me.txtIpiClasse)
        Me.GroupControl19.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(634, 409)
        Me.GroupControl19.TabIndex = 0
        Me.GroupControl19.Text = "Dados Industrializado"
        '
        'lblAliquotaIpi
        '
        Me.lblAliquotaIpi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAliquotaIpi.Location = New System.Drawing.Point(186, 114)
        Me.lblAliquotaIpi.Name = "lblAliquotaIpi"
        Me.lblAliquotaIpi.Size = New System.Drawing.Size(65, 13)
        Me.lblAliquotaIpi.TabIndex = 19
        Me.lblAliquotaIpi.Text = "Aliquota Ipi"
        '
        'txtAliquotaIpi
        '
        Me.txtAliquotaIpi.Location = New System.Drawing.Point(186, 130)
        Me.txtAliquotaIpi.MenuManager = Me.RibbonControl1
        Me.txtAliquotaIpi.Name = "txtAliquotaIpi"
        Me.txtAliquotaIpi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAliquotaIpi.Properties.Appearance.Options.UseFont = True
        Me.txtAliquotaIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaIpi.Properties.MaxLength = 5
        Me.txtAliquotaIpi.Size = New System.Drawing.Size(164, 20)
        ToolTipTitleItem5.Text = "Gw"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Preenchimento conforme Atos Normativos editados pela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receita Federal (Observação 2)"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.txtAliquotaIpi.SuperTip = SuperToolTip5
        Me.txtAliquotaIpi.TabIndex = 18
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Location = New System.Drawing.Point(6, 112)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl61.TabIndex = 17
        Me.LabelControl61.Text = "Categoria Ipi"
        '
        'cmbIPI
        '
        Me.cmbIPI.Location = New System.Drawing.Point(6, 130)
        Me.cmbIPI.MenuManager = Me.RibbonControl1
        Me.cmbIPI.Name = "cmbIPI"
        Me.cmbIPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIPI.Properties.Appearance.Options.UseFont = True
        Me.cmbIPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIPI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIPI.Size = New System.Drawing.Size(174, 20)
        Me.cmbIPI.TabIndex = 16
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Location = New System.Drawing.Point(186, 70)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(181, 13)
        Me.LabelControl53.TabIndex = 15
        Me.LabelControl53.Text = "Código de Enquadramento Legal"
        '
        'txtIpiCodigoEnquadramento
        '
        Me.txtIpiCodigoEnquadramento.Location = New System.Drawing.Point(186, 86)
        Me.txtIpiCodigoEnquadramento.MenuManager = Me.RibbonControl1
        Me.txtIpiCodigoEnquadramento.Name = "txtIpiCodigoEnquadramento"
        Me.txtIpiCodigoEnquadramento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpiCodigoEnquadramento.Properties.Appearance.Options.UseFont = True
        Me.txtIpiCodigoEnquadramento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIpiCodigoEnquadramento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIpiCodigoEnquadramento.Properties.MaxLength = 3
        Me.txtIpiCodigoEnquadramento.Size = New System.Drawing.Size(443, 20)
        ToolTipTitleItem4.Text = "Gw"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Tabela a ser criada pela RFB, informar 999 enquanto a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tabela não for criada"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.txtIpiCodigoEnquadramento.SuperTip = SuperToolTip4
        Me.txtIpiCodigoEnquadramento.TabIndex = 14
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Location = New System.Drawing.Point(5, 70)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(175, 13)
        Me.LabelControl52.TabIndex = 13
        Me.LabelControl52.Text = "Quantidade de selo de controle"
        '
        'txtIpiQuantidadeSelo
        '
        Me.txtIpiQuantidadeSelo.Location = New System.Drawing.Point(5, 86)
        Me.txtIpiQuantidadeSelo.MenuManager = Me.RibbonControl1
        Me.txtIpiQuantidadeSelo.Name = "txtIpiQuantidadeSelo"
        Me.txtIpiQuantidadeSelo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpiQuantidadeSelo.Properties.Appearance.Options.UseFont = True
        Me.txtIpiQuantidadeSelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIpiQuantidadeSelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIpiQuantidadeSelo.Properties.MaxLength = 12
        Me.txtIpiQuantidadeSelo.Size = New System.Drawing.Size(175, 20)
        Me.txtIpiQuantidadeSelo.TabIndex = 12
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Location = New System.Drawing.Point(346, 26)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(148, 13)
        Me.LabelControl51.TabIndex = 11
        Me.LabelControl51.Text = "Código do selo de controle"
        '
        'txtIpiCodigoSelo
        '
        Me.txtIpiCodigoSelo.Location = New System.Drawing.Point(346, 42)
        Me.txtIpiCodigoSelo.MenuManager = Me.RibbonControl1
        Me.txtIpiCodigoSelo.Name = "txtIpiCodigoSelo"
        Me.txtIpiCodigoSelo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpiCodigoSelo.Properties.Appearance.Options.UseFont = True
        Me.txtIpiCodigoSelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIpiCodigoSelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIpiCodigoSelo.Properties.MaxLength = 60
        Me.txtIpiCodigoSelo.Size = New System.Drawing.Size(283, 20)
        ToolTipTitleItem6.Text = "Gw"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Preenchimento conforme Atos Normativos editados pela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receita Federal (Observação 3)"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.txtIpiCodigoSelo.SuperTip = SuperToolTip6
        Me.txtIpiCodigoSelo.TabIndex = 10
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Location = New System.Drawing.Point(176, 26)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(97, 13)
        Me.LabelControl49.TabIndex = 9
        Me.LabelControl49.Text = "CNPJ do produtor"
        '
        'txtIpiCnpj
        '
        Me.txtIpiCnpj.Location = New System.Drawing.Point(176, 42)
        Me.txtIpiCnpj.MenuManager = Me.RibbonControl1
        Me.txtIpiCnpj.Name = "txtIpiCnpj"
        Me.txtIpiCnpj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpiCnpj.Properties.Appearance.Options.UseFont = True
        Me.txtIpiCnpj.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIpiCnpj.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIpiCnpj.Properties.MaxLength = 14
        Me.txtIpiCnpj.Size = New System.Drawing.Size(164, 20)
        ToolTipTitleItem3.Text = "Gw"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "CNPJ do produtor da mercadoria," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "quando diferente do emitente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Somente para os casos de expo" & _
    "rtação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "direta ou indireta."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.txtIpiCnpj.SuperTip = SuperToolTip3
        Me.txtIpiCnpj.TabIndex = 8
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Location = New System.Drawing.Point(6, 26)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl48.TabIndex = 7
        Me.LabelControl48.Text = "Classe de enquadramento"
        '
        'txtIpiClasse
        '
        Me.txtIpiClasse.Location = New System.Drawing.Point(6, 42)
        Me.txtIpiClasse.MenuManager = Me.RibbonControl1
        Me.txtIpiClasse.Name = "txtIpiClasse"
        Me.txtIpiClasse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpiClasse.Properties.Appearance.Options.UseFont = True
        Me.txtIpiClasse.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIpiClasse.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIpiClasse.Properties.MaxLength = 5
        Me.txtIpiClasse.Size = New System.Drawing.Size(164, 20)
        ToolTipTitleItem2.Text = "Gw"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Preenchimento conforme Atos Normativos editados pela" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receita Federal (Observação 2)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.txtIpiClasse.SuperTip = SuperToolTip2
    End Sub

End Class
