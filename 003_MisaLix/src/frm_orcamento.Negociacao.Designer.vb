Partial Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_orcamento))
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(1002, 339)
        Me.LayoutControlItem16.Text = "Listagem dos Produtos/Serviços"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblSubtotal
        Me.LayoutControlItem17.CustomizationFormText = "SubTotal"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(532, 69)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(89, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(89, 33)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(89, 43)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "SubTotal"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblEstoque
        Me.LayoutControlItem12.CustomizationFormText = "Estoque Atual"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(92, 33)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Estoque Atual"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblReserva
        Me.LayoutControlItem13.CustomizationFormText = "Reserva"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(92, 112)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(92, 33)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Reserva"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblLiquido
        Me.LayoutControlItem14.CustomizationFormText = "Líquido"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(184, 112)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(98, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(98, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Estoque Líquido"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblUnidade
        Me.LayoutControlItem11.CustomizationFormText = "Und"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(282, 112)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(54, 33)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Und"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblValorIpi
        Me.LayoutControlItem19.CustomizationFormText = "Valor Ipi"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(809, 69)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(89, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(89, 33)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(89, 43)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Valor Ipi"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblTotal
        Me.LayoutControlItem20.CustomizationFormText = "Total"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(898, 69)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(104, 33)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(104, 43)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Total"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtDesconto
        Me.LayoutControlItem22.CustomizationFormText = "Desconto"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(621, 69)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(94, 43)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Desconto"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtAcrescimo
        Me.LayoutControlItem23.CustomizationFormText = "Acréscimo"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(715, 69)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(94, 43)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Acréscimo"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnSalvaProdutoLista
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(336, 112)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(44, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(666, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'Aba_Negociacao
        '
        Me.Aba_Negociacao.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Negociacao.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Negociacao.Controls.Add(Me.LayoutControl2)
        Me.Aba_Negociacao.Image = CType(resources.GetObject("Aba_Negociacao.Image"), System.Drawing.Image)
        Me.Aba_Negociacao.Name = "Aba_Negociacao"
        Me.Aba_Negociacao.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Negociacao.Text = "Negociação"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.lblValorManutencao)
        Me.LayoutControl2.Controls.Add(Me.cmbDiaPagamentoGw)
        Me.LayoutControl2.Controls.Add(Me.grdControlDeposito)
        Me.LayoutControl2.Controls.Add(Me.lblTotalPagamentoPendente)
        Me.LayoutControl2.Controls.Add(Me.lblTotalPagamentoLancado)
        Me.LayoutControl2.Controls.Add(Me.lblTotalOrcamentoPagamento)
        Me.LayoutControl2.Controls.Add(Me.txtPorcentagemPagamento)
        Me.LayoutControl2.Controls.Add(Me.grdControlPagamentosLancados)
        Me.LayoutControl2.Controls.Add(Me.btnGravaPagamento)
        Me.LayoutControl2.Controls.Add(Me.txtValorPagamento)
        Me.LayoutControl2.Controls.Add(Me.cmbFatorPagamento)
        Me.LayoutControl2.Controls.Add(Me.grdControlPagamentos)
        Me.LayoutControl2.Controls.Add(Me.txtObsPagamento)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'lblValorManutencao
        '
        Me.lblValorManutencao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorManutencao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorManutencao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorManutencao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorManutencao.Location = New System.Drawing.Point(827, 120)
        Me.lblValorManutencao.Name = "lblValorManutencao"
        Me.lblValorManutencao.Size = New System.Drawing.Size(170, 20)
        Me.lblValorManutencao.TabIndex = 16
        '
        'cmbDiaPagamentoGw
        '
        Me.cmbDiaPagamentoGw.Location = New System.Drawing.Point(827, 80)
        Me.cmbDiaPagamentoGw.MenuManager = Me.RibbonControl1
        Me.cmbDiaPagamentoGw.Name = "cmbDiaPagamentoGw"
        Me.cmbDiaPagamentoGw.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDiaPagamentoGw.Properties.Appearance.Options.UseFont = True
        Me.cmbDiaPagamentoGw.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbDiaPagamentoGw.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbDiaPagamentoGw.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDiaPagamentoGw.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDiaPagamentoGw.Size = New System.Drawing.Size(170, 20)
        Me.cmbDiaPagamentoGw.TabIndex = 15
        '
        'grdControlDeposito
        '
        Me.grdControlDeposito.Location = New System.Drawing.Point(2, 345)
        Me.grdControlDeposito.MainView = Me.grdViewDeposito
        Me.grdControlDeposito.MenuManager = Me.RibbonControl1
        Me.grdControlDeposito.Name = "grdControlDeposito"
        Me.grdControlDeposito.Size = New System.Drawing.Size(350, 144)
        Me.grdControlDeposito.TabIndex = 14
        Me.grdControlDeposito.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDeposito})
        '
        'grdViewDeposito
        '
        Me.grdViewDeposito.GridControl = Me.grdControlDeposito
        Me.grdViewDeposito.Name = "grdViewDeposito"
        '
        'lblTotalPagamentoPendente
        '
        Me.lblTotalPagamentoPendente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotalPagamentoPendente.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPagamentoPendente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalPagamentoPendente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalPagamentoPendente.Location = New System.Drawing.Point(827, 241)
        Me.lblTotalPagamentoPendente.Name = "lblTotalPagamentoPendente"
        Me.lblTotalPagamentoPendente.Size = New System.Drawing.Size(170, 21)
        Me.lblTotalPagamentoPendente.TabIndex = 13
        '
        'lblTotalPagamentoLancado
        '
        Me.lblTotalPagamentoLancado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotalPagamentoLancado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPagamentoLancado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalPagamentoLancado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalPagamentoLancado.Location = New System.Drawing.Point(827, 200)
        Me.lblTotalPagamentoLancado.Name = "lblTotalPagamentoLancado"
        Me.lblTotalPagamentoLancado.Size = New System.Drawing.Size(170, 21)
        Me.lblTotalPagamentoLancado.TabIndex = 12
        '
        'lblTotalOrcamentoPagamento
        '
        Me.lblTotalOrcamentoPagamento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotalOrcamentoPagamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalOrcamentoPagamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalOrcamentoPagamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotalOrcamentoPagamento.Location = New System.Drawing.Point(827, 160)
        Me.lblTotalOrcamentoPagamento.Name = "lblTotalOrcamentoPagamento"
        Me.lblTotalOrcamentoPagamento.Size = New System.Drawing.Size(170, 20)
        Me.lblTotalOrcamentoPagamento.TabIndex = 11
        '
        'txtPorcentagemPagamento
        '
        Me.txtPorcentagemPagamento.EnterMoveNextControl = True
        Me.txtPorcentagemPagamento.Location = New System.Drawing.Point(452, 18)
        Me.txtPorcentagemPagamento.MenuManager = Me.RibbonControl1
        Me.txtPorcentagemPagamento.Name = "txtPorcentagemPagamento"
        Me.txtPorcentagemPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentagemPagamento.Properties.Appearance.Options.UseFont = True
        Me.txtPorcentagemPagamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorcentagemPagamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorcentagemPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorcentagemPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorcentagemPagamento.Size = New System.Drawing.Size(110, 20)
        Me.txtPorcentagemPagamento.TabIndex = 6
        '
        'grdControlPagamentosLancados
        '
        Me.grdControlPagamentosLancados.Location = New System.Drawing.Point(356, 58)
        Me.grdControlPagamentosLancados.MainView = Me.grdViewPagamentosLancados
        Me.grdControlPagamentosLancados.MenuManager = Me.RibbonControl1
        Me.grdControlPagamentosLancados.Name = "grdControlPagamentosLancados"
        Me.grdControlPagamentosLancados.Size = New System.Drawing.Size(464, 431)
        Me.grdControlPagamentosLancados.TabIndex = 10
        Me.grdControlPagamentosLancados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPagamentosLancados})
        '
        'grdViewPagamentosLancados
        '
        Me.grdViewPagamentosLancados.GridControl = Me.grdControlPagamentosLancados
        Me.grdViewPagamentosLancados.Name = "grdViewPagamentosLancados"
        '
        'btnGravaPagamento
        '
        Me.btnGravaPagamento.Image = CType(resources.GetObject("btnGravaPagamento.Image"), System.Drawing.Image)
        Me.btnGravaPagamento.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaPagamento.Location = New System.Drawing.Point(960, 2)
        Me.btnGravaPagamento.Name = "btnGravaPagamento"
        Me.btnGravaPagamento.Size = New System.Drawing.Size(40, 35)
        Me.btnGravaPagamento.TabIndex = 9
        Me.btnGravaPagamento.Text = "SimpleButton1"
        '
        'txtValorPagamento
        '
        Me.txtValorPagamento.Location = New System.Drawing.Point(829, 18)
        Me.txtValorPagamento.MenuManager = Me.RibbonControl1
        Me.txtValorPagamento.Name = "txtValorPagamento"
        Me.txtValorPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPagamento.Properties.Appearance.Options.UseFont = True
        Me.txtValorPagamento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorPagamento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorPagamento.Size = New System.Drawing.Size(127, 20)
        Me.txtValorPagamento.TabIndex = 8
        '
        'cmbFatorPagamento
        '
        Me.cmbFatorPagamento.EnterMoveNextControl = True
        Me.cmbFatorPagamento.Location = New System.Drawing.Point(356, 18)
        Me.cmbFatorPagamento.MenuManager = Me.RibbonControl1
        Me.cmbFatorPagamento.Name = "cmbFatorPagamento"
        Me.cmbFatorPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFatorPagamento.Properties.Appearance.Options.UseFont = True
        Me.cmbFatorPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFatorPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFatorPagamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFatorPagamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFatorPagamento.Size = New System.Drawing.Size(92, 20)
        Me.cmbFatorPagamento.TabIndex = 5
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(2, 18)
        Me.grdControlPagamentos.MainView = Me.grdViewPagamentos
        Me.grdControlPagamentos.MenuManager = Me.RibbonControl1
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(350, 307)
        Me.grdControlPagamentos.TabIndex = 4
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPagamentos})
        '
        'grdViewPagamentos
        '
        Me.grdViewPagamentos.GridControl = Me.grdControlPagamentos
        Me.grdViewPagamentos.Name = "grdViewPagamentos"
        '
        'txtObsPagamento
        '
        Me.txtObsPagamento.EnterMoveNextControl = True
        Me.txtObsPagamento.Location = New System.Drawing.Point(566, 18)
        Me.txtObsPagamento.MenuManager = Me.RibbonControl1
        Me.txtObsPagamento.Name = "txtObsPagamento"
        Me.txtObsPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsPagamento.Properties.Appearance.Options.UseFont = True
        Me.txtObsPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsPagamento.Properties.MaxLength = 500
        Me.txtObsPagamento.Size = New System.Drawing.Size(259, 20)
        Me.txtObsPagamento.TabIndex = 7
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.lciFatorPagamentoLancamento, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.lciCampoPorcentagemPagamento, Me.LayoutControlGroup5, Me.LayoutControlItem29, Me.LayoutControlItem50})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlPagamentos
        Me.LayoutControlItem25.CustomizationFormText = "Formas de Pagamento"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(354, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(354, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(354, 327)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Formas de Pagamento"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciFatorPagamentoLancamento
        '
        Me.lciFatorPagamentoLancamento.Control = Me.cmbFatorPagamento
        Me.lciFatorPagamentoLancamento.CustomizationFormText = "Fator"
        Me.lciFatorPagamentoLancamento.Location = New System.Drawing.Point(354, 0)
        Me.lciFatorPagamentoLancamento.MaxSize = New System.Drawing.Size(96, 40)
        Me.lciFatorPagamentoLancamento.MinSize = New System.Drawing.Size(54, 40)
        Me.lciFatorPagamentoLancamento.Name = "lciFatorPagamentoLancamento"
        Me.lciFatorPagamentoLancamento.Size = New System.Drawing.Size(96, 40)
        Me.lciFatorPagamentoLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFatorPagamentoLancamento.Text = "Fator"
        Me.lciFatorPagamentoLancamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFatorPagamentoLancamento.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtValorPagamento
        Me.LayoutControlItem27.CustomizationFormText = "Valor"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(827, 0)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(131, 40)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(131, 40)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Valor"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btnGravaPagamento
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(958, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.grdControlPagamentosLancados
        Me.LayoutControlItem30.CustomizationFormText = "Pagamentos Lançados"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(354, 40)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(468, 451)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Pagamentos Lançados (Delete = Exclui pagamento lançado)"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciCampoPorcentagemPagamento
        '
        Me.lciCampoPorcentagemPagamento.Control = Me.txtPorcentagemPagamento
        Me.lciCampoPorcentagemPagamento.CustomizationFormText = "Porcentagem %"
        Me.lciCampoPorcentagemPagamento.Location = New System.Drawing.Point(450, 0)
        Me.lciCampoPorcentagemPagamento.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciCampoPorcentagemPagamento.MinSize = New System.Drawing.Size(114, 40)
        Me.lciCampoPorcentagemPagamento.Name = "lciCampoPorcentagemPagamento"
        Me.lciCampoPorcentagemPagamento.Size = New System.Drawing.Size(114, 40)
        Me.lciCampoPorcentagemPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCampoPorcentagemPagamento.Text = "Porcentagem %"
        Me.lciCampoPorcentagemPagamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCampoPorcentagemPagamento.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Totais"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.lciGwDiaPagamento, Me.lciGwValorManutencao})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(822, 40)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(180, 451)
        Me.LayoutControlGroup5.Text = "Totais"
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.lblTotalOrcamentoPagamento
        Me.LayoutControlItem32.CustomizationFormText = "Total Orçamento"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(174, 34)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "Total Orçamento"
        Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.lblTotalPagamentoLancado
        Me.LayoutControlItem33.CustomizationFormText = "Total Lançado"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(138, 34)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(174, 41)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Total Lançado"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.lblTotalPagamentoPendente
        Me.LayoutControlItem34.CustomizationFormText = "Total Pendente"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(138, 34)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(174, 265)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "Total Pendente"
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(339, 13)
        '
        'lciGwDiaPagamento
        '
        Me.lciGwDiaPagamento.Control = Me.cmbDiaPagamentoGw
        Me.lciGwDiaPagamento.CustomizationFormText = "Dia Pagamento"
        Me.lciGwDiaPagamento.Location = New System.Drawing.Point(0, 0)
        Me.lciGwDiaPagamento.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciGwDiaPagamento.MinSize = New System.Drawing.Size(1, 40)
        Me.lciGwDiaPagamento.Name = "lciGwDiaPagamento"
        Me.lciGwDiaPagamento.Size = New System.Drawing.Size(174, 40)
        Me.lciGwDiaPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGwDiaPagamento.Text = "Dia Pagamento"
        Me.lciGwDiaPagamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGwDiaPagamento.TextSize = New System.Drawing.Size(339, 13)
        Me.lciGwDiaPagamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciGwValorManutencao
        '
        Me.lciGwValorManutencao.Control = Me.lblValorManutencao
        Me.lciGwValorManutencao.CustomizationFormText = "Valor Manutenção"
        Me.lciGwValorManutencao.Location = New System.Drawing.Point(0, 40)
        Me.lciGwValorManutencao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciGwValorManutencao.MinSize = New System.Drawing.Size(1, 33)
        Me.lciGwValorManutencao.Name = "lciGwValorManutencao"
        Me.lciGwValorManutencao.Size = New System.Drawing.Size(174, 40)
        Me.lciGwValorManutencao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGwValorManutencao.Text = "Valor Manutenção"
        Me.lciGwValorManutencao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGwValorManutencao.TextSize = New System.Drawing.Size(339, 13)
        Me.lciGwValorManutencao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

End Class
