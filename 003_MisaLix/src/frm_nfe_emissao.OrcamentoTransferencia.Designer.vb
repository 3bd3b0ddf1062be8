Partial Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_emissao))
        '
        'txtCriterioProcura
        '
        Me.txtCriterioProcura.Name = "txtCriterioProcura"
        Me.txtCriterioProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioProcura.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioProcura.Size = New System.Drawing.Size(536, 20)
        Me.txtCriterioProcura.TabIndex = 7
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2016, 8, 19, 15, 17, 55, 114)
        Me.dtpFinal.EnterMoveNextControl = True
        Me.dtpFinal.Location = New System.Drawing.Point(303, 46)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(110, 20)
        Me.dtpFinal.TabIndex = 6
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2016, 8, 19, 15, 17, 55, 114)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(189, 46)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(110, 20)
        Me.dtpInicial.TabIndex = 5
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.EnterMoveNextControl = True
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(5, 46)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(180, 20)
        Me.cmbOpcaoProcura.TabIndex = 4
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup7.CustomizationFormText = "Procura"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.lciDataInicial, Me.lciDataFinal, Me.lciCriterioProcura, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup7.Text = "Procura"
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.cmbOpcaoProcura
        Me.LayoutControlItem45.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.Text = "Opção de Procura"
        Me.LayoutControlItem45.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(184, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(106, 13)
        Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(298, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(106, 13)
        Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciCriterioProcura
        '
        Me.lciCriterioProcura.Control = Me.txtCriterioProcura
        Me.lciCriterioProcura.CustomizationFormText = "Critério de Procura"
        Me.lciCriterioProcura.Location = New System.Drawing.Point(412, 0)
        Me.lciCriterioProcura.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCriterioProcura.MinSize = New System.Drawing.Size(110, 40)
        Me.lciCriterioProcura.Name = "lciCriterioProcura"
        Me.lciCriterioProcura.Size = New System.Drawing.Size(540, 40)
        Me.lciCriterioProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioProcura.Text = "Critério de Procura"
        Me.lciCriterioProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioProcura.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.btnProcura
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(952, 0)
        Me.LayoutControlItem50.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.grdControlOrcamentos
        Me.LayoutControlItem51.CustomizationFormText = "Orçamentos"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(996, 228)
        Me.LayoutControlItem51.Text = "Orçamentos"
        Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.grdControlOrcamentosProduto
        Me.LayoutControlItem52.CustomizationFormText = "Produtos"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 268)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(996, 195)
        Me.LayoutControlItem52.Text = "Produtos"
        Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(106, 13)
        '
        'aba_Transferencia
        '
        Me.aba_Transferencia.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Transferencia.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_Transferencia.Controls.Add(Me.LayoutControl4)
        Me.aba_Transferencia.Name = "aba_Transferencia"
        Me.aba_Transferencia.Size = New System.Drawing.Size(1002, 494)
        Me.aba_Transferencia.Text = "Transferência"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutoTransferencia)
        Me.LayoutControl4.Controls.Add(Me.grdControlTransferencia)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl4.Root = Me.LayoutControlGroup8
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlProdutoTransferencia
        '
        Me.grdControlProdutoTransferencia.Location = New System.Drawing.Point(2, 266)
        Me.grdControlProdutoTransferencia.MainView = Me.grdViewProdutoTransferencia
        Me.grdControlProdutoTransferencia.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoTransferencia.Name = "grdControlProdutoTransferencia"
        Me.grdControlProdutoTransferencia.Size = New System.Drawing.Size(998, 226)
        Me.grdControlProdutoTransferencia.TabIndex = 5
        Me.grdControlProdutoTransferencia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoTransferencia})
        '
        'grdViewProdutoTransferencia
        '
        Me.grdViewProdutoTransferencia.GridControl = Me.grdControlProdutoTransferencia
        Me.grdViewProdutoTransferencia.Name = "grdViewProdutoTransferencia"
        '
        'grdControlTransferencia
        '
        Me.grdControlTransferencia.Location = New System.Drawing.Point(2, 18)
        Me.grdControlTransferencia.MainView = Me.grdViewTransferencia
        Me.grdControlTransferencia.MenuManager = Me.RibbonControl1
        Me.grdControlTransferencia.Name = "grdControlTransferencia"
        Me.grdControlTransferencia.Size = New System.Drawing.Size(998, 228)
        Me.grdControlTransferencia.TabIndex = 4
        Me.grdControlTransferencia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTransferencia})
        '
        'grdViewTransferencia
        '
        Me.grdViewTransferencia.GridControl = Me.grdControlTransferencia
        Me.grdViewTransferencia.Name = "grdViewTransferencia"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem62, Me.LayoutControlItem63})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.grdControlTransferencia
        Me.LayoutControlItem62.CustomizationFormText = "Transferências Realizadas"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(1002, 248)
        Me.LayoutControlItem62.Text = "Transferências Realizadas"
        Me.LayoutControlItem62.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(148, 13)
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.grdControlProdutoTransferencia
        Me.LayoutControlItem63.CustomizationFormText = "Produtos"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(1002, 246)
        Me.LayoutControlItem63.Text = "Produtos"
        Me.LayoutControlItem63.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(148, 13)
        '
        'aba_Lancamento
        '
        Me.aba_Lancamento.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Lancamento.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_Lancamento.Controls.Add(Me.LayoutControl1)
        Me.aba_Lancamento.Name = "aba_Lancamento"
        Me.aba_Lancamento.Size = New System.Drawing.Size(1002, 494)
        Me.aba_Lancamento.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtPesoLiquido)
        Me.LayoutControl1.Controls.Add(Me.txtPesoBruto)
        Me.LayoutControl1.Controls.Add(Me.txtNumeracaoVolumes)
        Me.LayoutControl1.Controls.Add(Me.txtMarcaVolumes)
        Me.LayoutControl1.Controls.Add(Me.txtEspecieVolumes)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVolumes)
        Me.LayoutControl1.Controls.Add(Me.txtFantasiaTransportadora)
        Me.LayoutControl1.Controls.Add(Me.txtRazaoTransportadora)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoTransportadora)
        Me.LayoutControl1.Controls.Add(Me.lblOcorrencia)
        Me.LayoutControl1.Controls.Add(Me.txtAnoMesReferenciado)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroContador)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroOrdem)
        Me.LayoutControl1.Controls.Add(Me.txtpICMSST)
        Me.LayoutControl1.Controls.Add(Me.txtpRedBCST)
        Me.LayoutControl1.Controls.Add(Me.txtpMVAST)
        Me.LayoutControl1.Controls.Add(Me.grdControlReferenciado)
        Me.LayoutControl1.Controls.Add(Me.btnGravaReferenciado)
        Me.LayoutControl1.Controls.Add(Me.txtChaveReferenciado)
        Me.LayoutControl1.Controls.Add(Me.cmbTipoDocumento)
        Me.LayoutControl1.Controls.Add(Me.lblCfop)
        Me.LayoutControl1.Controls.Add(Me.cmbGrupoFiscal)
        Me.LayoutControl1.Controls.Add(Me.chkConsumidorFinal)
        Me.LayoutControl1.Controls.Add(Me.lblValorIpi)
        Me.LayoutControl1.Controls.Add(Me.lblEstado)
        Me.LayoutControl1.Controls.Add(Me.btnSalvaProdutoForm)
        Me.LayoutControl1.Controls.Add(Me.txtIdLancamentoFatura)
        Me.LayoutControl1.Controls.Add(Me.txtInfFisco)
        Me.LayoutControl1.Controls.Add(Me.txtInfCliente)
        Me.LayoutControl1.Controls.Add(Me.btnFaturamento)
        Me.LayoutControl1.Controls.Add(Me.grdControlFatura)
        Me.LayoutControl1.Controls.Add(Me.dtpVencimentoDupliacata)
        Me.LayoutControl1.Controls.Add(Me.txtValorDuplicata)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroDuplicata)
        Me.LayoutControl1.Controls.Add(Me.cmbFrete)
        Me.LayoutControl1.Controls.Add(Me.cmbFinalidade)
        Me.LayoutControl1.Controls.Add(Me.dtpEmissao)
        Me.LayoutControl1.Controls.Add(Me.txtValorUnitario)
        Me.LayoutControl1.Controls.Add(Me.cmbNatureza)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroSerie)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroNota)
        Me.LayoutControl1.Controls.Add(Me.grdControlProduto)
        Me.LayoutControl1.Controls.Add(Me.txtValorSeguro)
        Me.LayoutControl1.Controls.Add(Me.txtValorFrete)
        Me.LayoutControl1.Controls.Add(Me.txtObsProduto)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroSerie)
        Me.LayoutControl1.Controls.Add(Me.lblTotal)
        Me.LayoutControl1.Controls.Add(Me.txtAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.txtDesconto)
        Me.LayoutControl1.Controls.Add(Me.lblSubTotal)
        Me.LayoutControl1.Controls.Add(Me.lblUnidade)
        Me.LayoutControl1.Controls.Add(Me.txtQtd)
        Me.LayoutControl1.Controls.Add(Me.lblDescricao)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.lblIe)
        Me.LayoutControl1.Controls.Add(Me.lblCnpj)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoDestinatario)
        Me.LayoutControl1.Controls.Add(Me.cmbCadastro)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroControle)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroOrcamento)
        Me.LayoutControl1.Controls.Add(Me.cmbOperacao)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(569, 430, 250, 348)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtPesoLiquido
        '
        Me.txtPesoLiquido.Location = New System.Drawing.Point(828, 312)
        Me.txtPesoLiquido.MenuManager = Me.RibbonControl1
        Me.txtPesoLiquido.Name = "txtPesoLiquido"
        Me.txtPesoLiquido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesoLiquido.Properties.Appearance.Options.UseFont = True
        Me.txtPesoLiquido.Size = New System.Drawing.Size(163, 20)
        Me.txtPesoLiquido.TabIndex = 64
        '
        'txtPesoBruto
        '
        Me.txtPesoBruto.Location = New System.Drawing.Point(661, 312)
        Me.txtPesoBruto.MenuManager = Me.RibbonControl1
        Me.txtPesoBruto.Name = "txtPesoBruto"
        Me.txtPesoBruto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesoBruto.Properties.Appearance.Options.UseFont = True
        Me.txtPesoBruto.Size = New System.Drawing.Size(163, 20)
        Me.txtPesoBruto.TabIndex = 63
        '
        'txtNumeracaoVolumes
        '
        Me.txtNumeracaoVolumes.Location = New System.Drawing.Point(513, 312)
        Me.txtNumeracaoVolumes.MenuManager = Me.RibbonControl1
        Me.txtNumeracaoVolumes.Name = "txtNumeracaoVolumes"
        Me.txtNumeracaoVolumes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeracaoVolumes.Properties.Appearance.Options.UseFont = True
        Me.txtNumeracaoVolumes.Size = New System.Drawing.Size(144, 20)
        Me.txtNumeracaoVolumes.TabIndex = 62
        '
        'txtMarcaVolumes
        '
        Me.txtMarcaVolumes.Location = New System.Drawing.Point(356, 312)
        Me.txtMarcaVolumes.MenuManager = Me.RibbonControl1
        Me.txtMarcaVolumes.Name = "txtMarcaVolumes"
        Me.txtMarcaVolumes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaVolumes.Properties.Appearance.Options.UseFont = True
        Me.txtMarcaVolumes.Size = New System.Drawing.Size(153, 20)
        Me.txtMarcaVolumes.TabIndex = 61
        '
        'txtEspecieVolumes
        '
        Me.txtEspecieVolumes.Location = New System.Drawing.Point(174, 312)
        Me.txtEspecieVolumes.MenuManager = Me.RibbonControl1
        Me.txtEspecieVolumes.Name = "txtEspecieVolumes"
        Me.txtEspecieVolumes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspecieVolumes.Properties.Appearance.Options.UseFont = True
        Me.txtEspecieVolumes.Size = New System.Drawing.Size(178, 20)
        Me.txtEspecieVolumes.TabIndex = 60
        '
        'txtQtdVolumes
        '
        Me.txtQtdVolumes.Location = New System.Drawing.Point(11, 312)
        Me.txtQtdVolumes.MenuManager = Me.RibbonControl1
        Me.txtQtdVolumes.Name = "txtQtdVolumes"
        Me.txtQtdVolumes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVolumes.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVolumes.Size = New System.Drawing.Size(159, 20)
        Me.txtQtdVolumes.TabIndex = 59
        '
        'txtFantasiaTransportadora
        '
        Me.txtFantasiaTransportadora.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFantasiaTransportadora.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtFantasiaTransportadora.Location = New System.Drawing.Point(587, 272)
        Me.txtFantasiaTransportadora.Name = "txtFantasiaTransportadora"
        Me.txtFantasiaTransportadora.Size = New System.Drawing.Size(404, 20)
        Me.txtFantasiaTransportadora.TabIndex = 58
        '
        'txtRazaoTransportadora
        '
        Me.txtRazaoTransportadora.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoTransportadora.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtRazaoTransportadora.Location = New System.Drawing.Point(330, 272)
        Me.txtRazaoTransportadora.Name = "txtRazaoTransportadora"
        Me.txtRazaoTransportadora.Size = New System.Drawing.Size(253, 20)
        Me.txtRazaoTransportadora.TabIndex = 57
        '
        'txtCodigoTransportadora
        '
        Me.txtCodigoTransportadora.Location = New System.Drawing.Point(162, 272)
        Me.txtCodigoTransportadora.MenuManager = Me.RibbonControl1
        Me.txtCodigoTransportadora.Name = "txtCodigoTransportadora"
        Me.txtCodigoTransportadora.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoTransportadora.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoTransportadora.Size = New System.Drawing.Size(164, 20)
        Me.txtCodigoTransportadora.TabIndex = 56
        '
        'lblOcorrencia
        '
        Me.lblOcorrencia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOcorrencia.Location = New System.Drawing.Point(791, 272)
        Me.lblOcorrencia.Name = "lblOcorrencia"
        Me.lblOcorrencia.Size = New System.Drawing.Size(200, 211)
        Me.lblOcorrencia.TabIndex = 55
        '
        'txtAnoMesReferenciado
        '
        Me.txtAnoMesReferenciado.Location = New System.Drawing.Point(768, 272)
        Me.txtAnoMesReferenciado.MenuManager = Me.RibbonControl1
        Me.txtAnoMesReferenciado.Name = "txtAnoMesReferenciado"
        Me.txtAnoMesReferenciado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnoMesReferenciado.Properties.Appearance.Options.UseFont = True
        Me.txtAnoMesReferenciado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAnoMesReferenciado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAnoMesReferenciado.Size = New System.Drawing.Size(179, 20)
        Me.txtAnoMesReferenciado.TabIndex = 54
        '
        'txtNumeroContador
        '
        Me.txtNumeroContador.Location = New System.Drawing.Point(585, 272)
        Me.txtNumeroContador.MenuManager = Me.RibbonControl1
        Me.txtNumeroContador.Name = "txtNumeroContador"
        Me.txtNumeroContador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroContador.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroContador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroContador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroContador.Size = New System.Drawing.Size(179, 20)
        Me.txtNumeroContador.TabIndex = 53
        '
        'txtNumeroOrdem
        '
        Me.txtNumeroOrdem.Location = New System.Drawing.Point(368, 272)
        Me.txtNumeroOrdem.MenuManager = Me.RibbonControl1
        Me.txtNumeroOrdem.Name = "txtNumeroOrdem"
        Me.txtNumeroOrdem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroOrdem.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroOrdem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroOrdem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroOrdem.Size = New System.Drawing.Size(213, 20)
        Me.txtNumeroOrdem.TabIndex = 52
        '
        'txtpICMSST
        '
        Me.txtpICMSST.EnterMoveNextControl = True
        Me.txtpICMSST.Location = New System.Drawing.Point(689, 164)
        Me.txtpICMSST.MenuManager = Me.RibbonControl1
        Me.txtpICMSST.Name = "txtpICMSST"
        Me.txtpICMSST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpICMSST.Properties.Appearance.Options.UseFont = True
        Me.txtpICMSST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpICMSST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpICMSST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpICMSST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpICMSST.Size = New System.Drawing.Size(60, 20)
        Me.txtpICMSST.TabIndex = 11
        Me.txtpICMSST.ToolTip = "Alíquota do imposto do ICMS ST " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtpRedBCST
        '
        Me.txtpRedBCST.EnterMoveNextControl = True
        Me.txtpRedBCST.Location = New System.Drawing.Point(625, 164)
        Me.txtpRedBCST.MenuManager = Me.RibbonControl1
        Me.txtpRedBCST.Name = "txtpRedBCST"
        Me.txtpRedBCST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpRedBCST.Properties.Appearance.Options.UseFont = True
        Me.txtpRedBCST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpRedBCST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpRedBCST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpRedBCST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpRedBCST.Size = New System.Drawing.Size(60, 20)
        Me.txtpRedBCST.TabIndex = 10
        Me.txtpRedBCST.ToolTip = "Percentual da Redução de BC do ICMS ST " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtpMVAST
        '
        Me.txtpMVAST.EnterMoveNextControl = True
        Me.txtpMVAST.Location = New System.Drawing.Point(561, 164)
        Me.txtpMVAST.MenuManager = Me.RibbonControl1
        Me.txtpMVAST.Name = "txtpMVAST"
        Me.txtpMVAST.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpMVAST.Properties.Appearance.Options.UseFont = True
        Me.txtpMVAST.Properties.Appearance.Options.UseTextOptions = True
        Me.txtpMVAST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtpMVAST.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpMVAST.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtpMVAST.Size = New System.Drawing.Size(60, 20)
        Me.txtpMVAST.TabIndex = 9
        Me.txtpMVAST.ToolTip = "Percentual da margem de valor Adicionado do ICMS ST " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    End Sub

End Class
