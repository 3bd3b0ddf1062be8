Partial Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_emissao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'grdControlReferenciado
        '
        Me.grdControlReferenciado.Location = New System.Drawing.Point(11, 312)
        Me.grdControlReferenciado.MainView = Me.grdViewReferenciado
        Me.grdControlReferenciado.MenuManager = Me.RibbonControl1
        Me.grdControlReferenciado.Name = "grdControlReferenciado"
        Me.grdControlReferenciado.Size = New System.Drawing.Size(980, 171)
        Me.grdControlReferenciado.TabIndex = 51
        Me.grdControlReferenciado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewReferenciado})
        '
        'grdViewReferenciado
        '
        Me.grdViewReferenciado.GridControl = Me.grdControlReferenciado
        Me.grdViewReferenciado.Name = "grdViewReferenciado"
        '
        'btnGravaReferenciado
        '
        Me.btnGravaReferenciado.Image = CType(resources.GetObject("btnGravaReferenciado.Image"), System.Drawing.Image)
        Me.btnGravaReferenciado.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaReferenciado.Location = New System.Drawing.Point(951, 256)
        Me.btnGravaReferenciado.Name = "btnGravaReferenciado"
        Me.btnGravaReferenciado.Size = New System.Drawing.Size(40, 36)
        Me.btnGravaReferenciado.TabIndex = 50
        Me.btnGravaReferenciado.Text = "SimpleButton1"
        '
        'txtChaveReferenciado
        '
        Me.txtChaveReferenciado.Location = New System.Drawing.Point(175, 272)
        Me.txtChaveReferenciado.MenuManager = Me.RibbonControl1
        Me.txtChaveReferenciado.Name = "txtChaveReferenciado"
        Me.txtChaveReferenciado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChaveReferenciado.Properties.Appearance.Options.UseFont = True
        Me.txtChaveReferenciado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtChaveReferenciado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtChaveReferenciado.Size = New System.Drawing.Size(189, 20)
        Me.txtChaveReferenciado.TabIndex = 49
        '
        'cmbTipoDocumento
        '
        Me.cmbTipoDocumento.EnterMoveNextControl = True
        Me.cmbTipoDocumento.Location = New System.Drawing.Point(11, 272)
        Me.cmbTipoDocumento.MenuManager = Me.RibbonControl1
        Me.cmbTipoDocumento.Name = "cmbTipoDocumento"
        Me.cmbTipoDocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocumento.Properties.Appearance.Options.UseFont = True
        Me.cmbTipoDocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoDocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoDocumento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoDocumento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoDocumento.Size = New System.Drawing.Size(160, 20)
        Me.cmbTipoDocumento.TabIndex = 48
        '
        'lblCfop
        '
        Me.lblCfop.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCfop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCfop.Location = New System.Drawing.Point(499, 164)
        Me.lblCfop.Name = "lblCfop"
        Me.lblCfop.Size = New System.Drawing.Size(58, 20)
        Me.lblCfop.TabIndex = 47
        '
        'cmbGrupoFiscal
        '
        Me.cmbGrupoFiscal.EnterMoveNextControl = True
        Me.cmbGrupoFiscal.Location = New System.Drawing.Point(362, 164)
        Me.cmbGrupoFiscal.MenuManager = Me.RibbonControl1
        Me.cmbGrupoFiscal.Name = "cmbGrupoFiscal"
        Me.cmbGrupoFiscal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGrupoFiscal.Properties.Appearance.Options.UseFont = True
        Me.cmbGrupoFiscal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbGrupoFiscal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGrupoFiscal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGrupoFiscal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbGrupoFiscal.Size = New System.Drawing.Size(133, 20)
        Me.cmbGrupoFiscal.TabIndex = 8
        '
        'chkConsumidorFinal
        '
        Me.chkConsumidorFinal.Enabled = False
        Me.chkConsumidorFinal.Location = New System.Drawing.Point(580, 40)
        Me.chkConsumidorFinal.MenuManager = Me.RibbonControl1
        Me.chkConsumidorFinal.Name = "chkConsumidorFinal"
        Me.chkConsumidorFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConsumidorFinal.Properties.Appearance.Options.UseFont = True
        Me.chkConsumidorFinal.Properties.Caption = "Consumidor Final"
        Me.chkConsumidorFinal.Size = New System.Drawing.Size(126, 19)
        ToolTipTitleItem1.Text = "Ipi"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Habilitando esta opção o valor do IPI será acrescido no Valor da Base de Calculo " & _
    "do ICMS"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.chkConsumidorFinal.SuperTip = SuperToolTip1
        Me.chkConsumidorFinal.TabIndex = 2
        '
        'lblValorIpi
        '
        Me.lblValorIpi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorIpi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorIpi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorIpi.Location = New System.Drawing.Point(655, 204)
        Me.lblValorIpi.Name = "lblValorIpi"
        Me.lblValorIpi.Size = New System.Drawing.Size(100, 20)
        Me.lblValorIpi.TabIndex = 44
        '
        'lblEstado
        '
        Me.lblEstado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblEstado.Location = New System.Drawing.Point(947, 102)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(47, 20)
        Me.lblEstado.TabIndex = 43
        '
        'btnSalvaProdutoForm
        '
        Me.btnSalvaProdutoForm.Image = CType(resources.GetObject("btnSalvaProdutoForm.Image"), System.Drawing.Image)
        Me.btnSalvaProdutoForm.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaProdutoForm.Location = New System.Drawing.Point(759, 188)
        Me.btnSalvaProdutoForm.Name = "btnSalvaProdutoForm"
        Me.btnSalvaProdutoForm.Size = New System.Drawing.Size(40, 36)
        Me.btnSalvaProdutoForm.TabIndex = 20
        Me.btnSalvaProdutoForm.Text = "SimpleButton1"
        '
        'txtIdLancamentoFatura
        '
        Me.txtIdLancamentoFatura.Enabled = False
        Me.txtIdLancamentoFatura.Location = New System.Drawing.Point(11, 272)
        Me.txtIdLancamentoFatura.MenuManager = Me.RibbonControl1
        Me.txtIdLancamentoFatura.Name = "txtIdLancamentoFatura"
        Me.txtIdLancamentoFatura.Size = New System.Drawing.Size(41, 20)
        Me.txtIdLancamentoFatura.TabIndex = 41
        '
        'txtInfFisco
        '
        Me.txtInfFisco.Location = New System.Drawing.Point(503, 272)
        Me.txtInfFisco.MenuManager = Me.RibbonControl1
        Me.txtInfFisco.Name = "txtInfFisco"
        Me.txtInfFisco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfFisco.Properties.Appearance.Options.UseFont = True
        Me.txtInfFisco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInfFisco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInfFisco.Size = New System.Drawing.Size(488, 211)
        Me.txtInfFisco.TabIndex = 40
        Me.txtInfFisco.UseOptimizedRendering = True
        '
        'txtInfCliente
        '
        Me.txtInfCliente.Location = New System.Drawing.Point(11, 272)
        Me.txtInfCliente.MenuManager = Me.RibbonControl1
        Me.txtInfCliente.Name = "txtInfCliente"
        Me.txtInfCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfCliente.Properties.Appearance.Options.UseFont = True
        Me.txtInfCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInfCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInfCliente.Size = New System.Drawing.Size(488, 211)
        Me.txtInfCliente.TabIndex = 39
        Me.txtInfCliente.UseOptimizedRendering = True
        '
        'btnFaturamento
        '
        Me.btnFaturamento.Image = CType(resources.GetObject("btnFaturamento.Image"), System.Drawing.Image)
        Me.btnFaturamento.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFaturamento.Location = New System.Drawing.Point(951, 256)
        Me.btnFaturamento.Name = "btnFaturamento"
        Me.btnFaturamento.Size = New System.Drawing.Size(40, 36)
        Me.btnFaturamento.TabIndex = 38
        Me.btnFaturamento.Text = "SimpleButton1"
        '
        'grdControlFatura
        '
        Me.grdControlFatura.Location = New System.Drawing.Point(11, 296)
        Me.grdControlFatura.MainView = Me.grdViewFatura
        Me.grdControlFatura.MenuManager = Me.RibbonControl1
        Me.grdControlFatura.Name = "grdControlFatura"
        Me.grdControlFatura.Size = New System.Drawing.Size(980, 187)
        Me.grdControlFatura.TabIndex = 37
        Me.grdControlFatura.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFatura})
        '
        'grdViewFatura
        '
        Me.grdViewFatura.GridControl = Me.grdControlFatura
        Me.grdViewFatura.Name = "grdViewFatura"
        '
        'dtpVencimentoDupliacata
        '
        Me.dtpVencimentoDupliacata.EditValue = Nothing
        Me.dtpVencimentoDupliacata.EnterMoveNextControl = True
        Me.dtpVencimentoDupliacata.Location = New System.Drawing.Point(667, 272)
        Me.dtpVencimentoDupliacata.MenuManager = Me.RibbonControl1
        Me.dtpVencimentoDupliacata.Name = "dtpVencimentoDupliacata"
        Me.dtpVencimentoDupliacata.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpVencimentoDupliacata.Properties.Appearance.Options.UseFont = True
        Me.dtpVencimentoDupliacata.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpVencimentoDupliacata.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpVencimentoDupliacata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimentoDupliacata.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimentoDupliacata.Size = New System.Drawing.Size(138, 20)
        Me.dtpVencimentoDupliacata.TabIndex = 35
        '
        'txtValorDuplicata
        '
        Me.txtValorDuplicata.Location = New System.Drawing.Point(809, 272)
        Me.txtValorDuplicata.MenuManager = Me.RibbonControl1
        Me.txtValorDuplicata.Name = "txtValorDuplicata"
        Me.txtValorDuplicata.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorDuplicata.Properties.Appearance.Options.UseFont = True
        Me.txtValorDuplicata.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorDuplicata.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorDuplicata.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorDuplicata.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorDuplicata.Size = New System.Drawing.Size(138, 20)
        Me.txtValorDuplicata.TabIndex = 36
        '
        'txtNumeroDuplicata
        '
        Me.txtNumeroDuplicata.EnterMoveNextControl = True
        Me.txtNumeroDuplicata.Location = New System.Drawing.Point(56, 272)
        Me.txtNumeroDuplicata.MenuManager = Me.RibbonControl1
        Me.txtNumeroDuplicata.Name = "txtNumeroDuplicata"
        Me.txtNumeroDuplicata.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDuplicata.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroDuplicata.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroDuplicata.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroDuplicata.Size = New System.Drawing.Size(607, 20)
        Me.txtNumeroDuplicata.TabIndex = 34
        '
        'cmbFrete
        '
        Me.cmbFrete.Location = New System.Drawing.Point(11, 272)
        Me.cmbFrete.MenuManager = Me.RibbonControl1
        Me.cmbFrete.Name = "cmbFrete"
        Me.cmbFrete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFrete.Properties.Appearance.Options.UseFont = True
        Me.cmbFrete.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFrete.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFrete.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFrete.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFrete.Size = New System.Drawing.Size(147, 20)
        Me.cmbFrete.TabIndex = 33
        '
        'cmbFinalidade
        '
        Me.cmbFinalidade.Location = New System.Drawing.Point(474, 40)
        Me.cmbFinalidade.MenuManager = Me.RibbonControl1
        Me.cmbFinalidade.Name = "cmbFinalidade"
        Me.cmbFinalidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFinalidade.Properties.Appearance.Options.UseFont = True
        Me.cmbFinalidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFinalidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFinalidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFinalidade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFinalidade.Size = New System.Drawing.Size(102, 20)
        Me.cmbFinalidade.TabIndex = 1
        Me.cmbFinalidade.ToolTip = "Finalidade de emissão da NF-e"
        '
        'dtpEmissao
        '
        Me.dtpEmissao.EditValue = New Date(2016, 6, 3, 12, 33, 0, 686)
        Me.dtpEmissao.EnterMoveNextControl = True
        Me.dtpEmissao.Location = New System.Drawing.Point(710, 40)
        Me.dtpEmissao.MenuManager = Me.RibbonControl1
        Me.dtpEmissao.Name = "dtpEmissao"
        Me.dtpEmissao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEmissao.Properties.Appearance.Options.UseFont = True
        Me.dtpEmissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpEmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmissao.Size = New System.Drawing.Size(95, 20)
        Me.dtpEmissao.TabIndex = 3
        '
        'txtValorUnitario
        '
        Me.txtValorUnitario.EnterMoveNextControl = True
        Me.txtValorUnitario.Location = New System.Drawing.Point(11, 204)
        Me.txtValorUnitario.MenuManager = Me.RibbonControl1
        Me.txtValorUnitario.Name = "txtValorUnitario"
        Me.txtValorUnitario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorUnitario.Properties.Appearance.Options.UseFont = True
        Me.txtValorUnitario.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorUnitario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorUnitario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorUnitario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorUnitario.Size = New System.Drawing.Size(87, 20)
        Me.txtValorUnitario.TabIndex = 14
        '
        'cmbNatureza
        '
        Me.cmbNatureza.EnterMoveNextControl = True
        Me.cmbNatureza.Location = New System.Drawing.Point(809, 40)
        Me.cmbNatureza.MenuManager = Me.RibbonControl1
        Me.cmbNatureza.Name = "cmbNatureza"
        Me.cmbNatureza.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNatureza.Properties.Appearance.Options.UseFont = True
        Me.cmbNatureza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbNatureza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbNatureza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNatureza.Size = New System.Drawing.Size(188, 20)
        Me.cmbNatureza.TabIndex = 4
        '
        'lblNumeroSerie
        '
        Me.lblNumeroSerie.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroSerie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroSerie.Location = New System.Drawing.Point(289, 40)
        Me.lblNumeroSerie.Name = "lblNumeroSerie"
        Me.lblNumeroSerie.Size = New System.Drawing.Size(82, 20)
        Me.lblNumeroSerie.TabIndex = 30
        '
        'lblNumeroNota
        '
        Me.lblNumeroNota.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroNota.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroNota.Location = New System.Drawing.Point(172, 40)
        Me.lblNumeroNota.Name = "lblNumeroNota"
        Me.lblNumeroNota.Size = New System.Drawing.Size(113, 20)
        Me.lblNumeroNota.TabIndex = 29
        '
        'grdControlProduto
        '
        Me.grdControlProduto.Location = New System.Drawing.Point(11, 256)
        Me.grdControlProduto.MainView = Me.grdViewProduto
        Me.grdControlProduto.MenuManager = Me.RibbonControl1
        Me.grdControlProduto.Name = "grdControlProduto"
        Me.grdControlProduto.Size = New System.Drawing.Size(776, 227)
        Me.grdControlProduto.TabIndex = 28
        Me.grdControlProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProduto})
        '
        'grdViewProduto
        '
        Me.grdViewProduto.GridControl = Me.grdControlProduto
        Me.grdViewProduto.Name = "grdViewProduto"
        '
        'txtValorSeguro
        '
        Me.txtValorSeguro.Location = New System.Drawing.Point(565, 204)
        Me.txtValorSeguro.MenuManager = Me.RibbonControl1
        Me.txtValorSeguro.Name = "txtValorSeguro"
        Me.txtValorSeguro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorSeguro.Properties.Appearance.Options.UseFont = True
        Me.txtValorSeguro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorSeguro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorSeguro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorSeguro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorSeguro.Size = New System.Drawing.Size(86, 20)
        Me.txtValorSeguro.TabIndex = 19
        '
        'txtValorFrete
        '
        Me.txtValorFrete.EnterMoveNextControl = True
        Me.txtValorFrete.Location = New System.Drawing.Point(475, 204)
        Me.txtValorFrete.MenuManager = Me.RibbonControl1
        Me.txtValorFrete.Name = "txtValorFrete"
        Me.txtValorFrete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorFrete.Properties.Appearance.Options.UseFont = True
        Me.txtValorFrete.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorFrete.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorFrete.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorFrete.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorFrete.Size = New System.Drawing.Size(86, 20)
        Me.txtValorFrete.TabIndex = 18
        '
        'txtObsProduto
        '
        Me.txtObsProduto.EnterMoveNextControl = True
        Me.txtObsProduto.Location = New System.Drawing.Point(857, 164)
        Me.txtObsProduto.MenuManager = Me.RibbonControl1
        Me.txtObsProduto.Name = "txtObsProduto"
        Me.txtObsProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsProduto.Properties.Appearance.Options.UseFont = True
        Me.txtObsProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsProduto.Size = New System.Drawing.Size(134, 20)
        Me.txtObsProduto.TabIndex = 13
        '
        'txtNumeroSerie
        '
        Me.txtNumeroSerie.EnterMoveNextControl = True
        Me.txtNumeroSerie.Location = New System.Drawing.Point(753, 164)
        Me.txtNumeroSerie.MenuManager = Me.RibbonControl1
        Me.txtNumeroSerie.Name = "txtNumeroSerie"
        Me.txtNumeroSerie.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroSerie.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroSerie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroSerie.Size = New System.Drawing.Size(100, 20)
        Me.txtNumeroSerie.TabIndex = 12
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotal.Location = New System.Drawing.Point(803, 204)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(188, 20)
        Me.lblTotal.TabIndex = 22
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.Location = New System.Drawing.Point(385, 204)
        Me.txtAcrescimo.MenuManager = Me.RibbonControl1
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.txtAcrescimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcrescimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAcrescimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAcrescimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAcrescimo.Size = New System.Drawing.Size(86, 20)
        Me.txtAcrescimo.TabIndex = 17
        '
        'txtDesconto
        '
        Me.txtDesconto.EnterMoveNextControl = True
        Me.txtDesconto.Location = New System.Drawing.Point(295, 204)
        Me.txtDesconto.MenuManager = Me.RibbonControl1
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.Properties.Appearance.Options.UseFont = True
        Me.txtDesconto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDesconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDesconto.Size = New System.Drawing.Size(86, 20)
        Me.txtDesconto.TabIndex = 16
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblSubTotal.Location = New System.Drawing.Point(229, 204)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(62, 20)
        Me.lblSubTotal.TabIndex = 19
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUnidade.Location = New System.Drawing.Point(178, 204)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(47, 20)
        Me.lblUnidade.TabIndex = 18
        '
        'txtQtd
        '
        Me.txtQtd.EnterMoveNextControl = True
        Me.txtQtd.Location = New System.Drawing.Point(102, 204)
        Me.txtQtd.MenuManager = Me.RibbonControl1
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.Appearance.Options.UseFont = True
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Size = New System.Drawing.Size(72, 20)
        Me.txtQtd.TabIndex = 15
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricao.Location = New System.Drawing.Point(155, 164)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(203, 20)
        Me.lblDescricao.TabIndex = 15
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(11, 167)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(140, 20)
        Me.txtCodigoProduto.TabIndex = 7
        '
        'lblIe
        '
        Me.lblIe.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblIe.Location = New System.Drawing.Point(818, 102)
        Me.lblIe.Name = "lblIe"
        Me.lblIe.Size = New System.Drawing.Size(125, 20)
        Me.lblIe.TabIndex = 13
        '
        'lblCnpj
        '
        Me.lblCnpj.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpj.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCnpj.Location = New System.Drawing.Point(688, 102)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(126, 20)
        Me.lblCnpj.TabIndex = 12
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(478, 102)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(206, 20)
        Me.lblRazao.TabIndex = 11
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(269, 102)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(205, 20)
        Me.lblFantasia.TabIndex = 10
        '
        'txtCodigoDestinatario
        '
        Me.txtCodigoDestinatario.EnterMoveNextControl = True
        Me.txtCodigoDestinatario.Location = New System.Drawing.Point(126, 105)
        Me.txtCodigoDestinatario.MenuManager = Me.RibbonControl1
        Me.txtCodigoDestinatario.Name = "txtCodigoDestinatario"
        Me.txtCodigoDestinatario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoDestinatario.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoDestinatario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoDestinatario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoDestinatario.Size = New System.Drawing.Size(139, 20)
        Me.txtCodigoDestinatario.TabIndex = 6
        '
        'cmbCadastro
        '
        Me.cmbCadastro.EnterMoveNextControl = True
        Me.cmbCadastro.Location = New System.Drawing.Point(8, 102)
        Me.cmbCadastro.MenuManager = Me.RibbonControl1
        Me.cmbCadastro.Name = "cmbCadastro"
        Me.cmbCadastro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCadastro.Properties.Appearance.Options.UseFont = True
        Me.cmbCadastro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCadastro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCadastro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCadastro.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCadastro.Size = New System.Drawing.Size(114, 20)
        Me.cmbCadastro.TabIndex = 5
        '
        'lblNumeroControle
        '
        Me.lblNumeroControle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
    End Sub

End Class
