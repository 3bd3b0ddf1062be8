Partial Class frm_email_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_email_padrao))
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Envio
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 522)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Envio, Me.Aba_Historico, Me.Aba_Configuração})
        '
        'Aba_Envio
        '
        Me.Aba_Envio.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Envio.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Envio.Controls.Add(Me.LayoutControl1)
        Me.Aba_Envio.Image = CType(resources.GetObject("Aba_Envio.Image"), System.Drawing.Image)
        Me.Aba_Envio.Name = "Aba_Envio"
        Me.Aba_Envio.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Envio.Text = "Dados Envio"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.grdControlAnexo)
        Me.LayoutControl1.Controls.Add(Me.txtCorpoEmail)
        Me.LayoutControl1.Controls.Add(Me.txtAssunto)
        Me.LayoutControl1.Controls.Add(Me.txtCopia)
        Me.LayoutControl1.Controls.Add(Me.btnEnviaForm)
        Me.LayoutControl1.Controls.Add(Me.txtDestinatario)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(699, 473, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl1.TabIndex = 6
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlAnexo
        '
        Me.grdControlAnexo.Location = New System.Drawing.Point(583, 18)
        Me.grdControlAnexo.MainView = Me.grdViewAnexo
        Me.grdControlAnexo.MenuManager = Me.RibbonControl1
        Me.grdControlAnexo.Name = "grdControlAnexo"
        Me.grdControlAnexo.Size = New System.Drawing.Size(417, 100)
        Me.grdControlAnexo.TabIndex = 4
        Me.grdControlAnexo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAnexo})
        '
        'grdViewAnexo
        '
        Me.grdViewAnexo.GridControl = Me.grdControlAnexo
        Me.grdViewAnexo.Name = "grdViewAnexo"
        '
        'txtAssunto
        '
        Me.txtAssunto.EnterMoveNextControl = True
        Me.txtAssunto.Location = New System.Drawing.Point(91, 98)
        Me.txtAssunto.MenuManager = Me.RibbonControl1
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssunto.Properties.Appearance.Options.UseFont = True
        Me.txtAssunto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssunto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssunto.Size = New System.Drawing.Size(488, 20)
        Me.txtAssunto.StyleController = Me.LayoutControl1
        Me.txtAssunto.TabIndex = 2
        '
        'txtCopia
        '
        Me.txtCopia.EnterMoveNextControl = True
        Me.txtCopia.Location = New System.Drawing.Point(91, 58)
        Me.txtCopia.MenuManager = Me.RibbonControl1
        Me.txtCopia.Name = "txtCopia"
        Me.txtCopia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopia.Properties.Appearance.Options.UseFont = True
        Me.txtCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCopia.Size = New System.Drawing.Size(488, 20)
        Me.txtCopia.StyleController = Me.LayoutControl1
        Me.txtCopia.TabIndex = 1
        '
        'btnEnviaForm
        '
        Me.btnEnviaForm.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnviaForm.Appearance.Options.UseFont = True
        Me.btnEnviaForm.Image = CType(resources.GetObject("btnEnviaForm.Image"), System.Drawing.Image)
        Me.btnEnviaForm.Location = New System.Drawing.Point(2, 2)
        Me.btnEnviaForm.Name = "btnEnviaForm"
        Me.btnEnviaForm.Size = New System.Drawing.Size(85, 116)
        Me.btnEnviaForm.StyleController = Me.LayoutControl1
        Me.btnEnviaForm.TabIndex = 4
        Me.btnEnviaForm.Text = "Enviar"
        '
        'txtDestinatario
        '
        Me.txtDestinatario.EnterMoveNextControl = True
        Me.txtDestinatario.Location = New System.Drawing.Point(91, 18)
        Me.txtDestinatario.MenuManager = Me.RibbonControl1
        Me.txtDestinatario.Name = "txtDestinatario"
        Me.txtDestinatario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDestinatario.Properties.Appearance.Options.UseFont = True
        Me.txtDestinatario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDestinatario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDestinatario.Size = New System.Drawing.Size(488, 20)
        Me.txtDestinatario.StyleController = Me.LayoutControl1
        Me.txtDestinatario.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnEnviaForm
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(89, 164)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(89, 1)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(89, 120)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDestinatario
        Me.LayoutControlItem2.CustomizationFormText = "Email Destinatário"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(89, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(217, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(492, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Email Destinatário"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(213, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtCopia
        Me.LayoutControlItem3.CustomizationFormText = "Cópia mais de um email separar com ;"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(89, 40)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(217, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(492, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Cópia mais de um email separar com ;"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(213, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtAssunto
        Me.LayoutControlItem4.CustomizationFormText = "Assunto do Email"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(89, 80)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(217, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(492, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Assunto do Email"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(213, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtCorpoEmail
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(217, 41)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1002, 371)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.grdControlAnexo
        Me.LayoutControlItem6.CustomizationFormText = "Anexo(s)"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(581, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(421, 120)
        Me.LayoutControlItem6.Text = "Anexo(s)"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(213, 13)
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Historico.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Historico.Image = CType(resources.GetObject("Aba_Historico.Image"), System.Drawing.Image)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.PageVisible = False
        Me.Aba_Historico.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Historico.Text = "Histórico"
        '
        'Aba_Configuração
        '
        Me.Aba_Configuração.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Configuração.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Configuração.Controls.Add(Me.LayoutControl2)
        Me.Aba_Configuração.Image = CType(resources.GetObject("Aba_Configuração.Image"), System.Drawing.Image)
        Me.Aba_Configuração.Name = "Aba_Configuração"
        Me.Aba_Configuração.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Configuração.Text = "Configuração"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.btnConfigSalva)
        Me.LayoutControl2.Controls.Add(Me.btnConfigTeste)
        Me.LayoutControl2.Controls.Add(Me.chkConfigAutenticacao)
        Me.LayoutControl2.Controls.Add(Me.txtConfigPorta)
        Me.LayoutControl2.Controls.Add(Me.txtConfigSmtp)
        Me.LayoutControl2.Controls.Add(Me.txtConfigSenha)
        Me.LayoutControl2.Controls.Add(Me.txtConfigEmail)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'btnConfigSalva
        '
        Me.btnConfigSalva.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigSalva.Appearance.Options.UseFont = True
        Me.btnConfigSalva.Image = CType(resources.GetObject("btnConfigSalva.Image"), System.Drawing.Image)
        Me.btnConfigSalva.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConfigSalva.Location = New System.Drawing.Point(917, 30)
        Me.btnConfigSalva.Name = "btnConfigSalva"
        Me.btnConfigSalva.Size = New System.Drawing.Size(80, 37)
        Me.btnConfigSalva.StyleController = Me.LayoutControl2
        Me.btnConfigSalva.TabIndex = 10
        Me.btnConfigSalva.Text = "Salvar"
        '
        'btnConfigTeste
        '
        Me.btnConfigTeste.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigTeste.Appearance.Options.UseFont = True
        Me.btnConfigTeste.Image = CType(resources.GetObject("btnConfigTeste.Image"), System.Drawing.Image)
        Me.btnConfigTeste.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConfigTeste.Location = New System.Drawing.Point(813, 30)
        Me.btnConfigTeste.Name = "btnConfigTeste"
        Me.btnConfigTeste.Size = New System.Drawing.Size(100, 36)
        Me.btnConfigTeste.StyleController = Me.LayoutControl2
        Me.btnConfigTeste.TabIndex = 9
        Me.btnConfigTeste.Text = "Teste de Envio"
        '
        'chkConfigAutenticacao
        '
        Me.chkConfigAutenticacao.EnterMoveNextControl = True
        Me.chkConfigAutenticacao.Location = New System.Drawing.Point(660, 46)
        Me.chkConfigAutenticacao.MenuManager = Me.RibbonControl1
        Me.chkConfigAutenticacao.Name = "chkConfigAutenticacao"
        Me.chkConfigAutenticacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfigAutenticacao.Properties.Appearance.Options.UseFont = True
        Me.chkConfigAutenticacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkConfigAutenticacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkConfigAutenticacao.Properties.Caption = "Requer Autenticação"
        Me.chkConfigAutenticacao.Size = New System.Drawing.Size(149, 19)
        Me.chkConfigAutenticacao.StyleController = Me.LayoutControl2
        Me.chkConfigAutenticacao.TabIndex = 8
        '
        'txtConfigPorta
        '
        Me.txtConfigPorta.EnterMoveNextControl = True
        Me.txtConfigPorta.Location = New System.Drawing.Point(562, 46)
        Me.txtConfigPorta.MenuManager = Me.RibbonControl1
        Me.txtConfigPorta.Name = "txtConfigPorta"
        Me.txtConfigPorta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfigPorta.Properties.Appearance.Options.UseFont = True
        Me.txtConfigPorta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConfigPorta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConfigPorta.Size = New System.Drawing.Size(94, 20)
        Me.txtConfigPorta.StyleController = Me.LayoutControl2
        Me.txtConfigPorta.TabIndex = 7
        '
        'txtConfigSmtp
        '
        Me.txtConfigSmtp.EnterMoveNextControl = True
        Me.txtConfigSmtp.Location = New System.Drawing.Point(323, 46)
        Me.txtConfigSmtp.MenuManager = Me.RibbonControl1
        Me.txtConfigSmtp.Name = "txtConfigSmtp"
        Me.txtConfigSmtp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfigSmtp.Properties.Appearance.Options.UseFont = True
        Me.txtConfigSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConfigSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConfigSmtp.Size = New System.Drawing.Size(235, 20)
        Me.txtConfigSmtp.StyleController = Me.LayoutControl2
        Me.txtConfigSmtp.TabIndex = 6
        '
        'txtConfigSenha
        '
        Me.txtConfigSenha.EnterMoveNextControl = True
        Me.txtConfigSenha.Location = New System.Drawing.Point(193, 46)
        Me.txtConfigSenha.MenuManager = Me.RibbonControl1
        Me.txtConfigSenha.Name = "txtConfigSenha"
        Me.txtConfigSenha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfigSenha.Properties.Appearance.Options.UseFont = True
        Me.txtConfigSenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConfigSenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConfigSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfigSenha.Size = New System.Drawing.Size(126, 20)
        Me.txtConfigSenha.StyleController = Me.LayoutControl2
        Me.txtConfigSenha.TabIndex = 5
        '
        'txtConfigEmail
        '
        Me.txtConfigEmail.EnterMoveNextControl = True
        Me.txtConfigEmail.Location = New System.Drawing.Point(5, 46)
        Me.txtConfigEmail.MenuManager = Me.RibbonControl1
        Me.txtConfigEmail.Name = "txtConfigEmail"
        Me.txtConfigEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfigEmail.Properties.Appearance.Options.UseFont = True
        Me.txtConfigEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtConfigEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtConfigEmail.Size = New System.Drawing.Size(184, 20)
        Me.txtConfigEmail.StyleController = Me.LayoutControl2
        Me.txtConfigEmail.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Configuração do Email"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup3.Text = "Configuração do Email"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtConfigEmail
        Me.LayoutControlItem7.CustomizationFormText = "Email"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(188, 460)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Email"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtConfigSenha
        Me.LayoutControlItem8.CustomizationFormText = "Senha"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(130, 460)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Senha"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtConfigSmtp
        Me.LayoutControlItem9.CustomizationFormText = "Servidor Smtp"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(318, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(274, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(239, 460)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Servidor Smtp"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtConfigPorta
        Me.LayoutControlItem10.CustomizationFormText = "Porta Smtp"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(557, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(98, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(98, 460)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Porta Smtp"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkConfigAutenticacao
        Me.LayoutControlItem11.CustomizationFormText = " "
        Me.LayoutControlItem11.Location = New System.Drawing.Point(655, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(153, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(153, 460)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = " "
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnConfigTeste
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(808, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(104, 460)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnConfigSalva
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(912, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(84, 41)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(1, 41)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(84, 460)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'RichEditBarController1
        '
        Me.RichEditBarController1.BarItems.Add(Me.FileNewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileOpenItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveAsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.QuickPrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintPreviewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.UndoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.RedoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PasteItem1)
        Me.RichEditBarController1.BarItems.Add(Me.CutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.CopyItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PasteSpecialItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontNameItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontSizeItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FontSizeIncreaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FontSizeDecreaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontBoldItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontItalicItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontUnderlineItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontStrikeoutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontSuperscriptItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleFontSubscriptItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontColorItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeFontBackColorItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeTextCaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.MakeTextUpperCaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.MakeTextLowerCaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleTextCaseItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ClearFormattingItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleBulletedListItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleNumberingListItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleMultiLevelListItem1)

    End Sub

End Class
