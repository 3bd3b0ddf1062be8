Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_concilia_caixa))
        Me.dtpInicialHistorico.Properties.Appearance.Options.UseFont = True
        Me.dtpInicialHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicialHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicialHistorico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialHistorico.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialHistorico.Size = New System.Drawing.Size(101, 20)
        Me.dtpInicialHistorico.StyleController = Me.LayoutControl7
        Me.dtpInicialHistorico.TabIndex = 7
        '
        'grdControlHistoricoResumo
        '
        Me.grdControlHistoricoResumo.Location = New System.Drawing.Point(12, 357)
        Me.grdControlHistoricoResumo.MainView = Me.grdViewHistoricoResumo
        Me.grdControlHistoricoResumo.MenuManager = Me.RibbonControl1
        Me.grdControlHistoricoResumo.Name = "grdControlHistoricoResumo"
        Me.grdControlHistoricoResumo.Size = New System.Drawing.Size(754, 190)
        Me.grdControlHistoricoResumo.TabIndex = 11
        Me.grdControlHistoricoResumo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistoricoResumo})
        '
        'grdViewHistoricoResumo
        '
        Me.grdViewHistoricoResumo.GridControl = Me.grdControlHistoricoResumo
        Me.grdViewHistoricoResumo.Name = "grdViewHistoricoResumo"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(12, 93)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(754, 244)
        Me.grdControlHistorico.TabIndex = 10
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'btnProcuraConciliado
        '
        Me.btnProcuraConciliado.Image = CType(resources.GetObject("btnProcuraConciliado.Image"), System.Drawing.Image)
        Me.btnProcuraConciliado.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraConciliado.Location = New System.Drawing.Point(467, 34)
        Me.btnProcuraConciliado.Name = "btnProcuraConciliado"
        Me.btnProcuraConciliado.Size = New System.Drawing.Size(45, 36)
        Me.btnProcuraConciliado.StyleController = Me.LayoutControl7
        Me.btnProcuraConciliado.TabIndex = 6
        '
        'txtCriterioProcuraConciliado
        '
        Me.txtCriterioProcuraConciliado.Location = New System.Drawing.Point(160, 50)
        Me.txtCriterioProcuraConciliado.MenuManager = Me.RibbonControl1
        Me.txtCriterioProcuraConciliado.Name = "txtCriterioProcuraConciliado"
        Me.txtCriterioProcuraConciliado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioProcuraConciliado.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioProcuraConciliado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioProcuraConciliado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioProcuraConciliado.Size = New System.Drawing.Size(303, 20)
        Me.txtCriterioProcuraConciliado.StyleController = Me.LayoutControl7
        Me.txtCriterioProcuraConciliado.TabIndex = 5
        '
        'cmbOpcaoConciliado
        '
        Me.cmbOpcaoConciliado.Location = New System.Drawing.Point(15, 50)
        Me.cmbOpcaoConciliado.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoConciliado.Name = "cmbOpcaoConciliado"
        Me.cmbOpcaoConciliado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoConciliado.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoConciliado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoConciliado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoConciliado.Size = New System.Drawing.Size(141, 20)
        Me.cmbOpcaoConciliado.StyleController = Me.LayoutControl7
        Me.cmbOpcaoConciliado.TabIndex = 4
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgGrupoProcuraHistorico, Me.lciFechamentosConciliados, Me.lciResumoConciliado})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'lcgGrupoProcuraHistorico
        '
        Me.lcgGrupoProcuraHistorico.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgGrupoProcuraHistorico.AppearanceGroup.Options.UseFont = True
        Me.lcgGrupoProcuraHistorico.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgGrupoProcuraHistorico.AppearanceItemCaption.Options.UseFont = True
        Me.lcgGrupoProcuraHistorico.CustomizationFormText = "Procura de fechamento de caixa conciliado"
        Me.lcgGrupoProcuraHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoProcuraHistorico, Me.lciCriterioProcuraHistorico, Me.lciBotaoProcura, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.lcgGrupoProcuraHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lcgGrupoProcuraHistorico.Name = "lcgGrupoProcuraHistorico"
        Me.lcgGrupoProcuraHistorico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgGrupoProcuraHistorico.Size = New System.Drawing.Size(758, 65)
        Me.lcgGrupoProcuraHistorico.Text = "Procura de fechamento de caixa conciliado"
        '
        'lciOpcaoProcuraHistorico
        '
        Me.lciOpcaoProcuraHistorico.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcaoProcuraHistorico.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcaoProcuraHistorico.Control = Me.cmbOpcaoConciliado
        Me.lciOpcaoProcuraHistorico.CustomizationFormText = "Opção de Procura"
        Me.lciOpcaoProcuraHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoProcuraHistorico.MaxSize = New System.Drawing.Size(167, 40)
        Me.lciOpcaoProcuraHistorico.MinSize = New System.Drawing.Size(145, 40)
        Me.lciOpcaoProcuraHistorico.Name = "lciOpcaoProcuraHistorico"
        Me.lciOpcaoProcuraHistorico.Size = New System.Drawing.Size(145, 40)
        Me.lciOpcaoProcuraHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoProcuraHistorico.Text = "Opção de Procura"
        Me.lciOpcaoProcuraHistorico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoProcuraHistorico.TextSize = New System.Drawing.Size(358, 13)
        '
        'lciCriterioProcuraHistorico
        '
        Me.lciCriterioProcuraHistorico.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCriterioProcuraHistorico.AppearanceItemCaption.Options.UseFont = True
        Me.lciCriterioProcuraHistorico.Control = Me.txtCriterioProcuraConciliado
        Me.lciCriterioProcuraHistorico.CustomizationFormText = "Critério da Procura"
        Me.lciCriterioProcuraHistorico.Location = New System.Drawing.Point(145, 0)
        Me.lciCriterioProcuraHistorico.MinSize = New System.Drawing.Size(145, 40)
        Me.lciCriterioProcuraHistorico.Name = "lciCriterioProcuraHistorico"
        Me.lciCriterioProcuraHistorico.Size = New System.Drawing.Size(307, 40)
        Me.lciCriterioProcuraHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioProcuraHistorico.Text = "Critério da Procura"
        Me.lciCriterioProcuraHistorico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioProcuraHistorico.TextSize = New System.Drawing.Size(358, 13)
        '
        'lciBotaoProcura
        '
        Me.lciBotaoProcura.Control = Me.btnProcuraConciliado
        Me.lciBotaoProcura.CustomizationFormText = "lciBotaoProcura"
        Me.lciBotaoProcura.Location = New System.Drawing.Point(452, 0)
        Me.lciBotaoProcura.MaxSize = New System.Drawing.Size(49, 40)
        Me.lciBotaoProcura.MinSize = New System.Drawing.Size(49, 26)
        Me.lciBotaoProcura.Name = "lciBotaoProcura"
        Me.lciBotaoProcura.Size = New System.Drawing.Size(49, 40)
        Me.lciBotaoProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBotaoProcura.Text = "lciBotaoProcura"
        Me.lciBotaoProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBotaoProcura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBotaoProcura.TextToControlDistance = 0
        Me.lciBotaoProcura.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dtpInicialHistorico
        Me.LayoutControlItem4.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(501, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(109, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Inicial"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(358, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dtpFinalHistorico
        Me.LayoutControlItem5.CustomizationFormText = "Data Final"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(606, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(109, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Data Final"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(358, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnProcuraHistorico
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(708, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'lciFechamentosConciliados
        '
        Me.lciFechamentosConciliados.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFechamentosConciliados.AppearanceItemCaption.Options.UseFont = True
        Me.lciFechamentosConciliados.Control = Me.grdControlHistorico
        Me.lciFechamentosConciliados.CustomizationFormText = "Fechamentos conciliados"
        Me.lciFechamentosConciliados.Location = New System.Drawing.Point(0, 65)
        Me.lciFechamentosConciliados.Name = "lciFechamentosConciliados"
        Me.lciFechamentosConciliados.Size = New System.Drawing.Size(758, 264)
        Me.lciFechamentosConciliados.Text = "Fechamentos conciliados (DELETE - Volta a conciliação do caixa)"
        Me.lciFechamentosConciliados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFechamentosConciliados.TextSize = New System.Drawing.Size(358, 13)
        '
        'lciResumoConciliado
        '
        Me.lciResumoConciliado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResumoConciliado.AppearanceItemCaption.Options.UseFont = True
        Me.lciResumoConciliado.Control = Me.grdControlHistoricoResumo
        Me.lciResumoConciliado.CustomizationFormText = "Resumo Financeiro"
        Me.lciResumoConciliado.Location = New System.Drawing.Point(0, 329)
        Me.lciResumoConciliado.Name = "lciResumoConciliado"
        Me.lciResumoConciliado.Size = New System.Drawing.Size(758, 210)
        Me.lciResumoConciliado.Text = "Resumo Financeiro"
        Me.lciResumoConciliado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciResumoConciliado.TextSize = New System.Drawing.Size(358, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabControl, Me.lciResumoFechamento, Me.lcgFechamentoGrupoValorSistema, Me.lcgFechamentoBordero, Me.lcgFechamentoResultadoFinal, Me.lcgRepique, Me.lcgPenduras, Me.lcgTroco})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTabControl
        '
        Me.lciTabControl.Control = Me.tabGeral
        Me.lciTabControl.CustomizationFormText = "lciTabControl"
        Me.lciTabControl.Location = New System.Drawing.Point(0, 0)
        Me.lciTabControl.Name = "lciTabControl"
        Me.lciTabControl.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTabControl.Size = New System.Drawing.Size(784, 590)
        Me.lciTabControl.Text = "lciTabControl"
        Me.lciTabControl.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabControl.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabControl.TextToControlDistance = 0
        Me.lciTabControl.TextVisible = False
        '
        'lciResumoFechamento
        '
        Me.lciResumoFechamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResumoFechamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciResumoFechamento.Control = Me.lblNumeroFechamento
        Me.lciResumoFechamento.CustomizationFormText = "Nº Fechamento"
        Me.lciResumoFechamento.Location = New System.Drawing.Point(784, 0)
        Me.lciResumoFechamento.MaxSize = New System.Drawing.Size(224, 35)
        Me.lciResumoFechamento.MinSize = New System.Drawing.Size(224, 35)
        Me.lciResumoFechamento.Name = "lciResumoFechamento"
        Me.lciResumoFechamento.Size = New System.Drawing.Size(224, 35)
        Me.lciResumoFechamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciResumoFechamento.Text = "Nº Fechamento"
        Me.lciResumoFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciResumoFechamento.TextSize = New System.Drawing.Size(109, 13)
        '
        'lcgFechamentoGrupoValorSistema
        '
        Me.lcgFechamentoGrupoValorSistema.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgFechamentoGrupoValorSistema.AppearanceGroup.Options.UseFont = True
        Me.lcgFechamentoGrupoValorSistema.CustomizationFormText = "Valores do Sistema"
        Me.lcgFechamentoGrupoValorSistema.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFechamentoValorBruto, Me.LayoutControlItem3, Me.lciPendurasPendurado, Me.lciCortesia, Me.LayoutControlItem7})
        Me.lcgFechamentoGrupoValorSistema.Location = New System.Drawing.Point(784, 35)
        Me.lcgFechamentoGrupoValorSistema.Name = "lcgFechamentoGrupoValorSistema"
        Me.lcgFechamentoGrupoValorSistema.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFechamentoGrupoValorSistema.Size = New System.Drawing.Size(224, 125)
        Me.lcgFechamentoGrupoValorSistema.Text = "Valores do Sistema"
        '
        'lciFechamentoValorBruto
        '
        Me.lciFechamentoValorBruto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFechamentoValorBruto.AppearanceItemCaption.Options.UseFont = True
        Me.lciFechamentoValorBruto.Control = Me.lblSistemaValorBruto
        Me.lciFechamentoValorBruto.CustomizationFormText = "Valor Bruto"
        Me.lciFechamentoValorBruto.Location = New System.Drawing.Point(0, 0)
        Me.lciFechamentoValorBruto.Name = "lciFechamentoValorBruto"
        Me.lciFechamentoValorBruto.Size = New System.Drawing.Size(218, 20)
        Me.lciFechamentoValorBruto.Text = "Valor Bruto"
        Me.lciFechamentoValorBruto.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.lblSistemaValorLiquido
        Me.LayoutControlItem3.CustomizationFormText = "Resultado(=)"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(218, 20)
        Me.LayoutControlItem3.Text = "Resultado(=)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(109, 13)
        '
        'lciPendurasPendurado
        '
        Me.lciPendurasPendurado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPendurasPendurado.AppearanceItemCaption.Options.UseFont = True
        Me.lciPendurasPendurado.Control = Me.lblPendurasPenduradas
        Me.lciPendurasPendurado.CustomizationFormText = "Penduradas"
        Me.lciPendurasPendurado.Location = New System.Drawing.Point(0, 20)
        Me.lciPendurasPendurado.Name = "lciPendurasPendurado"
        Me.lciPendurasPendurado.OptionsToolTip.ToolTip = "Contas recebidas como penduras. Cliente irá realizar o Pagamento em data Posterior" &
    ". Este Valor é debitado do Valor Bruto para conciliação do caixa."
        Me.lciPendurasPendurado.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.lciPendurasPendurado.OptionsToolTip.ToolTipTitle = "Penduradas"
        Me.lciPendurasPendurado.Size = New System.Drawing.Size(218, 20)
        Me.lciPendurasPendurado.Text = "Penduradas(-)"
        Me.lciPendurasPendurado.TextSize = New System.Drawing.Size(109, 13)
        '
        'lciCortesia
        '
        Me.lciCortesia.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCortesia.AppearanceItemCaption.Options.UseFont = True
        Me.lciCortesia.Control = Me.lblCortesia
        Me.lciCortesia.CustomizationFormText = "Cortesia"
        Me.lciCortesia.Location = New System.Drawing.Point(0, 40)
        Me.lciCortesia.Name = "lciCortesia"
        Me.lciCortesia.Size = New System.Drawing.Size(218, 20)
        Me.lciCortesia.Text = "Cortesia(-)"
        Me.lciCortesia.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.lblSistemaRepiqueManual
        Me.LayoutControlItem7.CustomizationFormText = "Repique Manual(+)"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(218, 20)
        Me.LayoutControlItem7.Text = "Repique Manual(+)"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(109, 13)
        '
        'lcgFechamentoBordero
        '
        Me.lcgFechamentoBordero.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgFechamentoBordero.AppearanceGroup.Options.UseFont = True
        Me.lcgFechamentoBordero.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgFechamentoBordero.AppearanceItemCaption.Options.UseFont = True
        Me.lcgFechamentoBordero.CustomizationFormText = "Borderô"
        Me.lcgFechamentoBordero.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciBorderoTotal, Me.lciBorderoValorBordero})
        Me.lcgFechamentoBordero.Location = New System.Drawing.Point(784, 160)
        Me.lcgFechamentoBordero.Name = "lcgFechamentoBordero"
        Me.lcgFechamentoBordero.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFechamentoBordero.Size = New System.Drawing.Size(224, 105)
        Me.lcgFechamentoBordero.Text = "Borderô"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.lblBorderoPagamentos
        Me.LayoutControlItem1.CustomizationFormText = "Pagamentos(-)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 20)
        Me.LayoutControlItem1.Text = "Pagamentos(+)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.lblBorderoRetiradas
        Me.LayoutControlItem2.CustomizationFormText = "Retiradas(-)"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(218, 20)
        Me.LayoutControlItem2.Text = "Retiradas(+)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(109, 13)
        '
        'lciBorderoTotal
        '
        Me.lciBorderoTotal.Control = Me.lblBorderoTotal
        Me.lciBorderoTotal.CustomizationFormText = "Total Borderô"
        Me.lciBorderoTotal.Location = New System.Drawing.Point(0, 60)
        Me.lciBorderoTotal.Name = "lciBorderoTotal"
        Me.lciBorderoTotal.Size = New System.Drawing.Size(218, 20)
        Me.lciBorderoTotal.Text = "Total Borderô(=)"
        Me.lciBorderoTotal.TextSize = New System.Drawing.Size(109, 13)
        '
        'lciBorderoValorBordero
        '
        Me.lciBorderoValorBordero.Control = Me.lblBorderoValor
        Me.lciBorderoValorBordero.CustomizationFormText = "Valor Borderô"
        Me.lciBorderoValorBordero.Location = New System.Drawing.Point(0, 0)
        Me.lciBorderoValorBordero.Name = "lciBorderoValorBordero"
        Me.lciBorderoValorBordero.Size = New System.Drawing.Size(218, 20)
        Me.lciBorderoValorBordero.Text = "Valor Borderô"
        Me.lciBorderoValorBordero.TextSize = New System.Drawing.Size(109, 13)
        '
        'lcgFechamentoResultadoFinal
        '
        Me.lcgFechamentoResultadoFinal.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgFechamentoResultadoFinal.AppearanceGroup.Options.UseFont = True
        Me.lcgFechamentoResultadoFinal.CustomizationFormText = "Resultado Final"
        Me.lcgFechamentoResultadoFinal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciResultadoTotalBordero, Me.lciResultadoTotalSistema, Me.lciResultadoResultadoFinal})
        Me.lcgFechamentoResultadoFinal.Location = New System.Drawing.Point(784, 265)
        Me.lcgFechamentoResultadoFinal.Name = "lcgFechamentoResultadoFinal"
        Me.lcgFechamentoResultadoFinal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgFechamentoResultadoFinal.Size = New System.Drawing.Size(224, 85)
        Me.lcgFechamentoResultadoFinal.Text = "Resultado Final"
        '
        'lciResultadoTotalBordero
        '
        Me.lciResultadoTotalBordero.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResultadoTotalBordero.AppearanceItemCaption.Options.UseFont = True
        Me.lciResultadoTotalBordero.Control = Me.lblResultadoTotalBordero
        Me.lciResultadoTotalBordero.CustomizationFormText = "Total Borderô"
        Me.lciResultadoTotalBordero.Location = New System.Drawing.Point(0, 0)
        Me.lciResultadoTotalBordero.Name = "lciResultadoTotalBordero"
        Me.lciResultadoTotalBordero.Size = New System.Drawing.Size(218, 20)
        Me.lciResultadoTotalBordero.Text = "Total Borderô"
        Me.lciResultadoTotalBordero.TextSize = New System.Drawing.Size(109, 16)
        '
        'lciResultadoTotalSistema
        '
        Me.lciResultadoTotalSistema.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResultadoTotalSistema.AppearanceItemCaption.Options.UseFont = True
        Me.lciResultadoTotalSistema.Control = Me.lblResultadoTotalSistema
        Me.lciResultadoTotalSistema.CustomizationFormText = "(-)Total Sistema"
        Me.lciResultadoTotalSistema.Location = New System.Drawing.Point(0, 20)
        Me.lciResultadoTotalSistema.Name = "lciResultadoTotalSistema"
        Me.lciResultadoTotalSistema.Size = New System.Drawing.Size(218, 20)
        Me.lciResultadoTotalSistema.Text = "(-)Total Sistema"
        Me.lciResultadoTotalSistema.TextSize = New System.Drawing.Size(109, 16)
        '
        'lciResultadoResultadoFinal
        '
        Me.lciResultadoResultadoFinal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResultadoResultadoFinal.AppearanceItemCaption.Options.UseFont = True
        Me.lciResultadoResultadoFinal.Control = Me.lblResultadoFinal
        Me.lciResultadoResultadoFinal.CustomizationFormText = "Resultado Final"
        Me.lciResultadoResultadoFinal.Location = New System.Drawing.Point(0, 40)
        Me.lciResultadoResultadoFinal.Name = "lciResultadoResultadoFinal"
        Me.lciResultadoResultadoFinal.Size = New System.Drawing.Size(218, 20)
        Me.lciResultadoResultadoFinal.Text = "Resultado Final"
        Me.lciResultadoResultadoFinal.TextSize = New System.Drawing.Size(109, 16)
        '
        'lcgRepique
        '
        Me.lcgRepique.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgRepique.AppearanceGroup.Options.UseFont = True
        Me.lcgRepique.CustomizationFormText = "Repique"
        Me.lcgRepique.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRepiqueCartao, Me.lciRepiqueCheque, Me.lciRepiqueManual, Me.lciRepiqueTotal})
        Me.lcgRepique.Location = New System.Drawing.Point(784, 350)
        Me.lcgRepique.Name = "lcgRepique"
        Me.lcgRepique.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRepique.Size = New System.Drawing.Size(224, 105)
        Me.lcgRepique.Text = "Repique"
        '
        'lciRepiqueCartao
        '
        Me.lciRepiqueCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRepiqueCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciRepiqueCartao.Control = Me.lblRepiqueCartao
        Me.lciRepiqueCartao.CustomizationFormText = "Cartão"
        Me.lciRepiqueCartao.Location = New System.Drawing.Point(0, 0)
        Me.lciRepiqueCartao.Name = "lciRepiqueCartao"
        Me.lciRepiqueCartao.Size = New System.Drawing.Size(218, 20)
        Me.lciRepiqueCartao.Text = "Cartão"
        Me.lciRepiqueCartao.TextSize = New System.Drawing.Size(109, 16)
        '
        'lciRepiqueCheque
        '
        Me.lciRepiqueCheque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRepiqueCheque.AppearanceItemCaption.Options.UseFont = True
        Me.lciRepiqueCheque.Control = Me.lblRepiqueCheque
        Me.lciRepiqueCheque.CustomizationFormText = "Cheque"
        Me.lciRepiqueCheque.Location = New System.Drawing.Point(0, 20)
        Me.lciRepiqueCheque.Name = "lciRepiqueCheque"
        Me.lciRepiqueCheque.Size = New System.Drawing.Size(218, 20)
        Me.lciRepiqueCheque.Text = "Cheque"
        Me.lciRepiqueCheque.TextSize = New System.Drawing.Size(109, 16)
        '
        'lciRepiqueManual
        '
        Me.lciRepiqueManual.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRepiqueManual.AppearanceItemCaption.Options.UseFont = True
        Me.lciRepiqueManual.Control = Me.lblRepiqueManual
        Me.lciRepiqueManual.CustomizationFormText = "Manual"
        Me.lciRepiqueManual.Location = New System.Drawing.Point(0, 40)
        Me.lciRepiqueManual.Name = "lciRepiqueManual"
        Me.lciRepiqueManual.Size = New System.Drawing.Size(218, 20)
        Me.lciRepiqueManual.Text = "Manual"
        Me.lciRepiqueManual.TextSize = New System.Drawing.Size(109, 16)
        '
        'lciRepiqueTotal
        '
        Me.lciRepiqueTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRepiqueTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciRepiqueTotal.Control = Me.lblRepiqueTotal
        Me.lciRepiqueTotal.CustomizationFormText = "Total"
        Me.lciRepiqueTotal.Location = New System.Drawing.Point(0, 60)
        Me.lciRepiqueTotal.Name = "lciRepiqueTotal"
        Me.lciRepiqueTotal.Size = New System.Drawing.Size(218, 20)
        Me.lciRepiqueTotal.Text = "Total"
        Me.lciRepiqueTotal.TextSize = New System.Drawing.Size(109, 16)
        '
        'lcgPenduras
        '
        Me.lcgPenduras.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgPenduras.AppearanceGroup.Options.UseFont = True
        Me.lcgPenduras.CustomizationFormText = "Penduras"
    End Sub

End Class
