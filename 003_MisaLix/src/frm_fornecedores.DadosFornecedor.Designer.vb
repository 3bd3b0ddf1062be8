Partial Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fornecedores))
        Me.txtCodigoMunicipio.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigoMunicipio.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigoMunicipio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoMunicipio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoMunicipio.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodigoMunicipio.Properties.MaxLength = 50
        Me.txtCodigoMunicipio.Properties.ReadOnly = True
        Me.txtCodigoMunicipio.Size = New System.Drawing.Size(291, 20)
        Me.txtCodigoMunicipio.StyleController = Me.LayoutControl2
        Me.txtCodigoMunicipio.TabIndex = 20
        '
        'txtInscricaoEstadual
        '
        Me.txtInscricaoEstadual.EditValue = ""
        Me.txtInscricaoEstadual.EnterMoveNextControl = True
        Me.txtInscricaoEstadual.Location = New System.Drawing.Point(238, 303)
        Me.txtInscricaoEstadual.MenuManager = Me.RibbonControl1
        Me.txtInscricaoEstadual.Name = "txtInscricaoEstadual"
        Me.txtInscricaoEstadual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInscricaoEstadual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInscricaoEstadual.Properties.MaxLength = 20
        Me.txtInscricaoEstadual.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInscricaoEstadual.Size = New System.Drawing.Size(112, 20)
        Me.txtInscricaoEstadual.StyleController = Me.LayoutControl2
        Me.txtInscricaoEstadual.TabIndex = 23
        '
        'txtEndereco
        '
        Me.txtEndereco.EditValue = ""
        Me.txtEndereco.EnterMoveNextControl = True
        Me.txtEndereco.Location = New System.Drawing.Point(53, 154)
        Me.txtEndereco.MenuManager = Me.RibbonControl1
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEndereco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEndereco.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtEndereco.Properties.MaxLength = 100
        Me.txtEndereco.Size = New System.Drawing.Size(240, 20)
        Me.txtEndereco.StyleController = Me.LayoutControl2
        Me.txtEndereco.TabIndex = 13
        '
        'txtInscricaoMunicipal
        '
        Me.txtInscricaoMunicipal.EnterMoveNextControl = True
        Me.txtInscricaoMunicipal.Location = New System.Drawing.Point(354, 303)
        Me.txtInscricaoMunicipal.MenuManager = Me.RibbonControl1
        Me.txtInscricaoMunicipal.Name = "txtInscricaoMunicipal"
        Me.txtInscricaoMunicipal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInscricaoMunicipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInscricaoMunicipal.Properties.MaxLength = 20
        Me.txtInscricaoMunicipal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInscricaoMunicipal.Size = New System.Drawing.Size(112, 20)
        Me.txtInscricaoMunicipal.StyleController = Me.LayoutControl2
        Me.txtInscricaoMunicipal.TabIndex = 24
        '
        'btnRamoAtividadesCadastro
        '
        Me.btnRamoAtividadesCadastro.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnRamoAtividadesCadastro.Appearance.Options.UseFont = True
        Me.btnRamoAtividadesCadastro.Image = CType(resources.GetObject("btnRamoAtividadesCadastro.Image"), System.Drawing.Image)
        Me.btnRamoAtividadesCadastro.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRamoAtividadesCadastro.Location = New System.Drawing.Point(553, 85)
        Me.btnRamoAtividadesCadastro.Name = "btnRamoAtividadesCadastro"
        Me.btnRamoAtividadesCadastro.Size = New System.Drawing.Size(32, 22)
        Me.btnRamoAtividadesCadastro.StyleController = Me.LayoutControl2
        Me.btnRamoAtividadesCadastro.TabIndex = 9
        Me.btnRamoAtividadesCadastro.TabStop = False
        '
        'chkDesabilitado
        '
        Me.chkDesabilitado.EnterMoveNextControl = True
        Me.chkDesabilitado.Location = New System.Drawing.Point(490, 45)
        Me.chkDesabilitado.MenuManager = Me.RibbonControl1
        Me.chkDesabilitado.Name = "chkDesabilitado"
        Me.chkDesabilitado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkDesabilitado.Properties.Appearance.Options.UseFont = True
        Me.chkDesabilitado.Properties.Caption = "Desabilitado"
        Me.chkDesabilitado.Size = New System.Drawing.Size(95, 19)
        Me.chkDesabilitado.StyleController = Me.LayoutControl2
        Me.chkDesabilitado.TabIndex = 5
        Me.chkDesabilitado.TabStop = False
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.EnterMoveNextControl = True
        Me.txtReferencia.Location = New System.Drawing.Point(4, 234)
        Me.txtReferencia.MenuManager = Me.RibbonControl1
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReferencia.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtReferencia.Properties.MaxLength = 100
        Me.txtReferencia.Size = New System.Drawing.Size(286, 20)
        Me.txtReferencia.StyleController = Me.LayoutControl2
        Me.txtReferencia.TabIndex = 19
        '
        'txtTelefone
        '
        Me.txtTelefone.EditValue = ""
        Me.txtTelefone.EnterMoveNextControl = True
        Me.txtTelefone.Location = New System.Drawing.Point(48, 85)
        Me.txtTelefone.MenuManager = Me.RibbonControl1
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTelefone.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtTelefone.Properties.MaxLength = 9
        Me.txtTelefone.Size = New System.Drawing.Size(100, 20)
        Me.txtTelefone.StyleController = Me.LayoutControl2
        Me.txtTelefone.TabIndex = 7
        '
        'txtComplemento
        '
        Me.txtComplemento.EditValue = ""
        Me.txtComplemento.EnterMoveNextControl = True
        Me.txtComplemento.Location = New System.Drawing.Point(351, 154)
        Me.txtComplemento.MenuManager = Me.RibbonControl1
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComplemento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComplemento.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtComplemento.Properties.MaxLength = 100
        Me.txtComplemento.Size = New System.Drawing.Size(234, 20)
        Me.txtComplemento.StyleController = Me.LayoutControl2
        Me.txtComplemento.TabIndex = 15
        '
        'cboTipo
        '
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(58, 45)
        Me.cboTipo.MenuManager = Me.RibbonControl1
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipo.Size = New System.Drawing.Size(90, 20)
        Me.cboTipo.StyleController = Me.LayoutControl2
        Me.cboTipo.TabIndex = 2
        '
        'cboEstado
        '
        Me.cboEstado.EnterMoveNextControl = True
        Me.cboEstado.Location = New System.Drawing.Point(535, 194)
        Me.cboEstado.MenuManager = Me.RibbonControl1
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboEstado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstado.Size = New System.Drawing.Size(50, 20)
        Me.cboEstado.StyleController = Me.LayoutControl2
        Me.cboEstado.TabIndex = 18
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(4, 45)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaxLength = 7
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigo.StyleController = Me.LayoutControl2
        Me.txtCodigo.TabIndex = 1
        '
        'txtSite
        '
        Me.txtSite.EditValue = ""
        Me.txtSite.EnterMoveNextControl = True
        Me.txtSite.Location = New System.Drawing.Point(268, 85)
        Me.txtSite.MenuManager = Me.RibbonControl1
        Me.txtSite.Name = "txtSite"
        Me.txtSite.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSite.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSite.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtSite.Properties.MaxLength = 100
        Me.txtSite.Size = New System.Drawing.Size(129, 20)
        Me.txtSite.StyleController = Me.LayoutControl2
        Me.txtSite.TabIndex = 10
        '
        'txtSobreNomeRazaoSocial
        '
        Me.txtSobreNomeRazaoSocial.EnterMoveNextControl = True
        Me.txtSobreNomeRazaoSocial.Location = New System.Drawing.Point(305, 45)
        Me.txtSobreNomeRazaoSocial.MenuManager = Me.RibbonControl1
        Me.txtSobreNomeRazaoSocial.Name = "txtSobreNomeRazaoSocial"
        Me.txtSobreNomeRazaoSocial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSobreNomeRazaoSocial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSobreNomeRazaoSocial.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtSobreNomeRazaoSocial.Properties.MaxLength = 100
        Me.txtSobreNomeRazaoSocial.Size = New System.Drawing.Size(181, 20)
        Me.txtSobreNomeRazaoSocial.StyleController = Me.LayoutControl2
        Me.txtSobreNomeRazaoSocial.TabIndex = 4
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = ""
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(297, 154)
        Me.txtNumero.MenuManager = Me.RibbonControl1
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumero.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNumero.Properties.DisplayFormat.FormatString = "999999"
        Me.txtNumero.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaxLength = 6
        Me.txtNumero.Size = New System.Drawing.Size(50, 20)
        Me.txtNumero.StyleController = Me.LayoutControl2
        Me.txtNumero.TabIndex = 14
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(401, 85)
        Me.txtEmail.MenuManager = Me.RibbonControl1
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtEmail.Properties.MaxLength = 100
        Me.txtEmail.Size = New System.Drawing.Size(148, 20)
        Me.txtEmail.StyleController = Me.LayoutControl2
        Me.txtEmail.TabIndex = 11
        '
        'txtDDD
        '
        Me.txtDDD.EditValue = ""
        Me.txtDDD.EnterMoveNextControl = True
        Me.txtDDD.Location = New System.Drawing.Point(4, 85)
        Me.txtDDD.MenuManager = Me.RibbonControl1
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDDD.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDDD.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtDDD.Properties.MaxLength = 3
        Me.txtDDD.Size = New System.Drawing.Size(40, 20)
        Me.txtDDD.StyleController = Me.LayoutControl2
        Me.txtDDD.TabIndex = 6
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(152, 45)
        Me.txtNome.MenuManager = Me.RibbonControl1
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtNome.Properties.MaxLength = 100
        Me.txtNome.Size = New System.Drawing.Size(149, 20)
        Me.txtNome.StyleController = Me.LayoutControl2
        Me.txtNome.TabIndex = 3
        '
        'txtBairro
        '
        Me.txtBairro.EditValue = ""
        Me.txtBairro.EnterMoveNextControl = True
        Me.txtBairro.Location = New System.Drawing.Point(4, 194)
        Me.txtBairro.MenuManager = Me.RibbonControl1
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBairro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBairro.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtBairro.Properties.MaxLength = 100
        Me.txtBairro.Size = New System.Drawing.Size(283, 20)
        Me.txtBairro.StyleController = Me.LayoutControl2
        Me.txtBairro.TabIndex = 16
        '
        'cboRamoAtividade
        '
        Me.cboRamoAtividade.EnterMoveNextControl = True
        Me.cboRamoAtividade.Location = New System.Drawing.Point(152, 85)
        Me.cboRamoAtividade.MenuManager = Me.RibbonControl1
        Me.cboRamoAtividade.Name = "cboRamoAtividade"
        Me.cboRamoAtividade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboRamoAtividade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboRamoAtividade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRamoAtividade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboRamoAtividade.Size = New System.Drawing.Size(112, 20)
        Me.cboRamoAtividade.StyleController = Me.LayoutControl2
        Me.cboRamoAtividade.TabIndex = 8
        '
        'txtCEP
        '
        Me.txtCEP.EditValue = ""
        Me.txtCEP.EnterMoveNextControl = True
        Me.txtCEP.Location = New System.Drawing.Point(4, 154)
        Me.txtCEP.MenuManager = Me.RibbonControl1
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCEP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCEP.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCEP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCEP.Properties.MaxLength = 8
        Me.txtCEP.Size = New System.Drawing.Size(45, 20)
        Me.txtCEP.StyleController = Me.LayoutControl2
        Me.txtCEP.TabIndex = 12
        '
        'txtCidade
        '
        Me.txtCidade.EditValue = ""
        Me.txtCidade.EnterMoveNextControl = True
        Me.txtCidade.Location = New System.Drawing.Point(291, 194)
        Me.txtCidade.MenuManager = Me.RibbonControl1
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCidade.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCidade.Properties.MaxLength = 100
        Me.txtCidade.Size = New System.Drawing.Size(240, 20)
        Me.txtCidade.StyleController = Me.LayoutControl2
        Me.txtCidade.TabIndex = 17
        '
        'layoutControlGroupDadosFornecedor
        '
        Me.layoutControlGroupDadosFornecedor.AllowCustomizeChildren = False
        Me.layoutControlGroupDadosFornecedor.ContentImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlGroupDadosFornecedor.CustomizationFormText = "lcgDadosFornecedor"
        Me.layoutControlGroupDadosFornecedor.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupDadosFornecedor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupDadosCadastraisFornecedor, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.layoutControlGroupDadosFornecedor.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupDadosFornecedor.Name = "layoutControlGroupDadosFornecedor"
        Me.layoutControlGroupDadosFornecedor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupDadosFornecedor.Size = New System.Drawing.Size(589, 440)
        Me.layoutControlGroupDadosFornecedor.Text = "lcgDadosFornecedor"
        Me.layoutControlGroupDadosFornecedor.TextVisible = False
        '
        'layoutControlGroupDadosCadastraisFornecedor
        '
        Me.layoutControlGroupDadosCadastraisFornecedor.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupDadosCadastraisFornecedor.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupDadosCadastraisFornecedor.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupDadosCadastraisFornecedor.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupDadosCadastraisFornecedor.CaptionImage = CType(resources.GetObject("layoutControlGroupDadosCadastraisFornecedor.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupDadosCadastraisFornecedor.CustomizationFormText = "lcgDadosCadastraisFornecedor"
        Me.layoutControlGroupDadosCadastraisFornecedor.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem11, Me.LayoutControlItem1, Me.LayoutControlItem17, Me.LayoutControlItem21, Me.LayoutControlItem14, Me.LayoutControlItem18, Me.LayoutControlItem10, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem22})
        Me.layoutControlGroupDadosCadastraisFornecedor.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupDadosCadastraisFornecedor.Name = "layoutControlGroupDadosCadastraisFornecedor"
        Me.layoutControlGroupDadosCadastraisFornecedor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupDadosCadastraisFornecedor.Size = New System.Drawing.Size(587, 109)
        Me.layoutControlGroupDadosCadastraisFornecedor.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupDadosCadastraisFornecedor.Text = "Dados"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtSobreNomeRazaoSocial
        Me.LayoutControlItem15.CustomizationFormText = "Sobre Nome/ Razão"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(301, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(185, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Sobre Nome/ Razão"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtNome
        Me.LayoutControlItem11.CustomizationFormText = "Nome/ Fantasia"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Nome/ Fantasia"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cboTipo
        Me.LayoutControlItem1.CustomizationFormText = "Tipo"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(54, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Tipo"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.txtCodigo
        Me.LayoutControlItem17.CustomizationFormText = "Código"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Código"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkDesabilitado
        Me.LayoutControlItem21.CustomizationFormText = " "
        Me.LayoutControlItem21.Location = New System.Drawing.Point(486, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = " "
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.txtDDD
        Me.LayoutControlItem14.CustomizationFormText = "DDD"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(44, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "DDD"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.txtTelefone
        Me.LayoutControlItem18.CustomizationFormText = "Telefone"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(44, 40)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(104, 42)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Telefone"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.cboRamoAtividade
        Me.LayoutControlItem10.CustomizationFormText = "Ramo"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(148, 40)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(116, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(116, 42)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Ramo"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtSite
        Me.LayoutControlItem4.CustomizationFormText = "Site"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(264, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(133, 42)
        Me.LayoutControlItem4.Text = "Site"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtEmail
        Me.LayoutControlItem6.CustomizationFormText = "Email"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(397, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(152, 42)
        Me.LayoutControlItem6.Text = "Email"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem22.Control = Me.btnRamoAtividadesCadastro
        Me.LayoutControlItem22.CustomizationFormText = " "
        Me.LayoutControlItem22.Location = New System.Drawing.Point(549, 40)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = " "
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Endereço"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemtxtCEP, Me.layoutControlItemtxtEndereco, Me.layoutControlItemtxtNumero, Me.layoutControlItemtxtCidade, Me.layoutControlItemtxtComplemento, Me.layoutControlItemtxtBairro, Me.LayoutControlItem23, Me.LayoutControlItem25, Me.LayoutControlItem29})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 109)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(587, 147)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Text = "Endereço"
        '
        'layoutControlItemtxtCEP
        '
        Me.layoutControlItemtxtCEP.Control = Me.txtCEP
        Me.layoutControlItemtxtCEP.CustomizationFormText = "txtCEP"

    End Sub

End Class
