Partial Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_contas))
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.chkInvestimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInvestimento.Properties.Appearance.Options.UseFont = True
        Me.chkInvestimento.Properties.Caption = "Investimento"
        Me.chkInvestimento.Size = New System.Drawing.Size(100, 19)
        ToolTipTitleItem43.Text = "Investimento"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Habilite esta opção caso esta conta represente investimento da empresa exemplo: co" & _
    "mpra de Equipamentos, computadores, ar condicionado etc."
        ToolTipTitleItem44.LeftIndent = 6
        ToolTipTitleItem44.Text = "Gw"
        SuperToolTip11.Items.Add(ToolTipTitleItem43)
        SuperToolTip11.Items.Add(ToolTipItem28)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem44)
        Me.chkInvestimento.SuperTip = SuperToolTip11
        Me.chkInvestimento.TabIndex = 22
        '
        'btnManterLista
        '
        Me.btnManterLista.Image = CType(resources.GetObject("btnManterLista.Image"), System.Drawing.Image)
        Me.btnManterLista.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnManterLista.Location = New System.Drawing.Point(913, 24)
        Me.btnManterLista.Name = "btnManterLista"
        Me.btnManterLista.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem45.Text = "Seleção"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Caso esteja habilitado mantem as contas conforme selecionadas no calendário."
        ToolTipTitleItem46.LeftIndent = 6
        ToolTipTitleItem46.Text = "Gw"
        SuperToolTip12.Items.Add(ToolTipTitleItem45)
        SuperToolTip12.Items.Add(ToolTipItem29)
        SuperToolTip12.Items.Add(ToolTipTitleItem46)
        Me.btnManterLista.SuperTip = SuperToolTip12
        Me.btnManterLista.TabIndex = 63
        Me.btnManterLista.Text = "CheckButton1"
        '
        'btnProcuraContas
        '
        Me.btnProcuraContas.Image = CType(resources.GetObject("btnProcuraContas.Image"), System.Drawing.Image)
        Me.btnProcuraContas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraContas.Location = New System.Drawing.Point(825, 24)
        Me.btnProcuraContas.Name = "btnProcuraContas"
        Me.btnProcuraContas.Size = New System.Drawing.Size(40, 40)
        Me.btnProcuraContas.TabIndex = 62
        Me.btnProcuraContas.Text = "SimpleButton1"
        Me.btnProcuraContas.ToolTip = "Realiza a consulta das contas"
        '
        'lblNumeroControle
        '
        Me.lblNumeroControle.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroControle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroControle.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroControle.Location = New System.Drawing.Point(8, 73)
        Me.lblNumeroControle.Name = "lblNumeroControle"
        Me.lblNumeroControle.Size = New System.Drawing.Size(60, 24)
        Me.lblNumeroControle.TabIndex = 61
        '
        'lblPagamento
        '
        Me.lblPagamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPagamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPagamento.Location = New System.Drawing.Point(401, 333)
        Me.lblPagamento.Name = "lblPagamento"
        Me.lblPagamento.Size = New System.Drawing.Size(119, 20)
        Me.lblPagamento.TabIndex = 60
        '
        'lblLancamento
        '
        Me.lblLancamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblLancamento.Location = New System.Drawing.Point(8, 333)
        Me.lblLancamento.Name = "lblLancamento"
        Me.lblLancamento.Size = New System.Drawing.Size(86, 20)
        Me.lblLancamento.TabIndex = 59
        '
        'lblValorLiquido
        '
        Me.lblValorLiquido.Appearance.BackColor = System.Drawing.Color.Green
        Me.lblValorLiquido.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorLiquido.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValorLiquido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorLiquido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorLiquido.Location = New System.Drawing.Point(405, 262)
        Me.lblValorLiquido.Name = "lblValorLiquido"
        Me.lblValorLiquido.Size = New System.Drawing.Size(115, 20)
        Me.lblValorLiquido.TabIndex = 58
        Me.lblValorLiquido.Text = "0,00"
        '
        'lblDescricaoBanco
        '
        Me.lblDescricaoBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoBanco.Location = New System.Drawing.Point(372, 191)
        Me.lblDescricaoBanco.Name = "lblDescricaoBanco"
        Me.lblDescricaoBanco.Size = New System.Drawing.Size(75, 20)
        Me.lblDescricaoBanco.TabIndex = 57
        '
        'lblTipoFormaPagamento
        '
        Me.lblTipoFormaPagamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoFormaPagamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTipoFormaPagamento.Location = New System.Drawing.Point(157, 191)
        Me.lblTipoFormaPagamento.Name = "lblTipoFormaPagamento"
        Me.lblTipoFormaPagamento.Size = New System.Drawing.Size(82, 20)
        Me.lblTipoFormaPagamento.TabIndex = 56
        '
        'lblPlano4
        '
        Me.lblPlano4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPlano4.Location = New System.Drawing.Point(395, 117)
        Me.lblPlano4.MaximumSize = New System.Drawing.Size(0, 28)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Size = New System.Drawing.Size(125, 23)
        Me.lblPlano4.TabIndex = 55
        '
        'lblPlano3
        '
        Me.lblPlano3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPlano3.Location = New System.Drawing.Point(276, 117)
        Me.lblPlano3.MaximumSize = New System.Drawing.Size(0, 28)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Size = New System.Drawing.Size(115, 23)
        Me.lblPlano3.TabIndex = 26
        '
        'txtPlano1
        '
        Me.txtPlano1.EnterMoveNextControl = True
        Me.txtPlano1.Location = New System.Drawing.Point(8, 120)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Size = New System.Drawing.Size(143, 20)
        Me.txtPlano1.TabIndex = 54
        '
        'lblPlano2
        '
        Me.lblPlano2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPlano2.Location = New System.Drawing.Point(155, 117)
        Me.lblPlano2.MaximumSize = New System.Drawing.Size(0, 28)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(117, 23)
        Me.lblPlano2.TabIndex = 53
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.BorderColor = System.Drawing.Color.Black
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.LineColor = System.Drawing.Color.Black
        Me.lblRazao.Location = New System.Drawing.Point(362, 73)
        Me.lblRazao.MaximumSize = New System.Drawing.Size(0, 28)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(158, 24)
        Me.lblRazao.TabIndex = 52
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFantasia.Appearance.BorderColor = System.Drawing.Color.Black
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(221, 73)
        Me.lblFantasia.MaximumSize = New System.Drawing.Size(0, 28)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(137, 24)
        Me.lblFantasia.TabIndex = 51
        '
        'btnAtualizaCalendario
        '
        Me.btnAtualizaCalendario.Image = CType(resources.GetObject("btnAtualizaCalendario.Image"), System.Drawing.Image)
        Me.btnAtualizaCalendario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAtualizaCalendario.Location = New System.Drawing.Point(882, 220)
        Me.btnAtualizaCalendario.Name = "btnAtualizaCalendario"
        Me.btnAtualizaCalendario.Size = New System.Drawing.Size(40, 36)
        Me.btnAtualizaCalendario.TabIndex = 37
        Me.btnAtualizaCalendario.Text = "SimpleButton1"
        '
        'optDebitoContas
        '
        Me.optDebitoContas.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDebitoContas.Location = New System.Drawing.Point(90, 5)
        Me.optDebitoContas.Name = "optDebitoContas"
        Me.optDebitoContas.Size = New System.Drawing.Size(433, 20)
        Me.optDebitoContas.TabIndex = 1
        Me.optDebitoContas.Text = "DÉBITO"
        Me.optDebitoContas.UseVisualStyleBackColor = True
        '
        'optCreditoContas
        '
        Me.optCreditoContas.Checked = True
        Me.optCreditoContas.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCreditoContas.Location = New System.Drawing.Point(5, 5)
        Me.optCreditoContas.Name = "optCreditoContas"
        Me.optCreditoContas.Size = New System.Drawing.Size(81, 20)
        Me.optCreditoContas.TabIndex = 0
        Me.optCreditoContas.TabStop = True
        Me.optCreditoContas.Text = "CRÉDITO"
        Me.optCreditoContas.UseVisualStyleBackColor = True
        '
        'chkNaoIncluirResultado
        '
        Me.chkNaoIncluirResultado.EnterMoveNextControl = True
        Me.chkNaoIncluirResultado.Location = New System.Drawing.Point(381, 376)
        Me.chkNaoIncluirResultado.MenuManager = Me.RibbonControl1
        Me.chkNaoIncluirResultado.Name = "chkNaoIncluirResultado"
        Me.chkNaoIncluirResultado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoIncluirResultado.Properties.Appearance.Options.UseFont = True
        Me.chkNaoIncluirResultado.Properties.Caption = "Não Incluir"
        Me.chkNaoIncluirResultado.Size = New System.Drawing.Size(142, 19)
        ToolTipTitleItem47.Text = "Não Incluir"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Caso habilite esta opção esta conta não será exibido nos relatórios de resultado t" & _
    "ais como Balancete."
        ToolTipTitleItem48.LeftIndent = 6
        ToolTipTitleItem48.Text = "Gw"
        SuperToolTip13.Items.Add(ToolTipTitleItem47)
        SuperToolTip13.Items.Add(ToolTipItem30)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip13.Items.Add(ToolTipTitleItem48)
        Me.chkNaoIncluirResultado.SuperTip = SuperToolTip13
        Me.chkNaoIncluirResultado.TabIndex = 23
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.EnterMoveNextControl = True
        Me.txtCodigoBanco.Location = New System.Drawing.Point(243, 194)
        Me.txtCodigoBanco.MenuManager = Me.RibbonControl1
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoBanco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoBanco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoBanco.Size = New System.Drawing.Size(125, 20)
        Me.txtCodigoBanco.TabIndex = 22
        '
        'txtDiasRecebimento
        '
        Me.txtDiasRecebimento.EnterMoveNextControl = True
        Me.txtDiasRecebimento.Location = New System.Drawing.Point(218, 333)
        Me.txtDiasRecebimento.MenuManager = Me.RibbonControl1
        Me.txtDiasRecebimento.Name = "txtDiasRecebimento"
        Me.txtDiasRecebimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasRecebimento.Properties.Appearance.Options.UseFont = True
        Me.txtDiasRecebimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiasRecebimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiasRecebimento.Size = New System.Drawing.Size(61, 20)
        Me.txtDiasRecebimento.TabIndex = 18
        '
        'dtpVencimento
        '
        Me.dtpVencimento.EditValue = Nothing
        Me.dtpVencimento.EnterMoveNextControl = True
        Me.dtpVencimento.Location = New System.Drawing.Point(283, 333)
        Me.dtpVencimento.MenuManager = Me.RibbonControl1
        Me.dtpVencimento.Name = "dtpVencimento"
        Me.dtpVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpVencimento.Properties.Appearance.Options.UseFont = True
        Me.dtpVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimento.Size = New System.Drawing.Size(114, 20)
        Me.dtpVencimento.TabIndex = 19
        '
        'dtpEmissao
        '
        Me.dtpEmissao.EditValue = Nothing
        Me.dtpEmissao.EnterMoveNextControl = True
        Me.dtpEmissao.Location = New System.Drawing.Point(98, 333)
        Me.dtpEmissao.MenuManager = Me.RibbonControl1
        Me.dtpEmissao.Name = "dtpEmissao"
        Me.dtpEmissao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEmissao.Properties.Appearance.Options.UseFont = True
        Me.dtpEmissao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpEmissao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpEmissao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmissao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEmissao.Size = New System.Drawing.Size(116, 20)
        Me.dtpEmissao.TabIndex = 17
        '
        'cmbCarteiraBoleto
        '
        Me.cmbCarteiraBoleto.EnterMoveNextControl = True
        Me.cmbCarteiraBoleto.Location = New System.Drawing.Point(451, 191)
        Me.cmbCarteiraBoleto.MenuManager = Me.RibbonControl1
        Me.cmbCarteiraBoleto.Name = "cmbCarteiraBoleto"
        Me.cmbCarteiraBoleto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCarteiraBoleto.Properties.Appearance.Options.UseFont = True
        Me.cmbCarteiraBoleto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCarteiraBoleto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCarteiraBoleto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCarteiraBoleto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCarteiraBoleto.Size = New System.Drawing.Size(69, 20)
        Me.cmbCarteiraBoleto.TabIndex = 10
        '
        'txtFormaPagamento
        '
        Me.txtFormaPagamento.EnterMoveNextControl = True
        Me.txtFormaPagamento.Location = New System.Drawing.Point(8, 194)
        Me.txtFormaPagamento.MenuManager = Me.RibbonControl1
        Me.txtFormaPagamento.Name = "txtFormaPagamento"
        Me.txtFormaPagamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormaPagamento.Properties.Appearance.Options.UseFont = True
        Me.txtFormaPagamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFormaPagamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFormaPagamento.Size = New System.Drawing.Size(145, 20)
        Me.txtFormaPagamento.TabIndex = 8
        '
        'txtDescontoPorcentagem
        '
        Me.txtDescontoPorcentagem.EnterMoveNextControl = True
        Me.txtDescontoPorcentagem.Location = New System.Drawing.Point(8, 262)
        Me.txtDescontoPorcentagem.MenuManager = Me.RibbonControl1
        Me.txtDescontoPorcentagem.Name = "txtDescontoPorcentagem"
        Me.txtDescontoPorcentagem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescontoPorcentagem.Properties.Appearance.Options.UseFont = True
        Me.txtDescontoPorcentagem.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescontoPorcentagem.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescontoPorcentagem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescontoPorcentagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescontoPorcentagem.Size = New System.Drawing.Size(95, 20)
        Me.txtDescontoPorcentagem.TabIndex = 11
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.EnterMoveNextControl = True
        Me.txtCodigoBarras.Location = New System.Drawing.Point(5, 376)
        Me.txtCodigoBarras.MenuManager = Me.RibbonControl1
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBarras.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoBarras.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoBarras.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoBarras.Size = New System.Drawing.Size(132, 20)
        Me.txtCodigoBarras.TabIndex = 20
        '
        'txtNumeroDocumento
        '
        Me.txtNumeroDocumento.EnterMoveNextControl = True
        Me.txtNumeroDocumento.Location = New System.Drawing.Point(141, 376)
        Me.txtNumeroDocumento.MenuManager = Me.RibbonControl1
        Me.txtNumeroDocumento.Name = "txtNumeroDocumento"
        Me.txtNumeroDocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroDocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroDocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroDocumento.Size = New System.Drawing.Size(122, 20)
        Me.txtNumeroDocumento.TabIndex = 21
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.EnterMoveNextControl = True
        Me.txtAcrescimo.Location = New System.Drawing.Point(308, 262)
        Me.txtAcrescimo.MenuManager = Me.RibbonControl1
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.txtAcrescimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcrescimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAcrescimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAcrescimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAcrescimo.Size = New System.Drawing.Size(93, 20)
        Me.txtAcrescimo.TabIndex = 14
        '
        'txtDescontoValor
        '
        Me.txtDescontoValor.EnterMoveNextControl = True
        Me.txtDescontoValor.Location = New System.Drawing.Point(214, 262)
        Me.txtDescontoValor.MenuManager = Me.RibbonControl1
        Me.txtDescontoValor.Name = "txtDescontoValor"
        Me.txtDescontoValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescontoValor.Properties.Appearance.Options.UseFont = True
        Me.txtDescontoValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescontoValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescontoValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescontoValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescontoValor.Size = New System.Drawing.Size(90, 20)
        Me.txtDescontoValor.TabIndex = 13
        '
        'txtValorBruto
        '
        Me.txtValorBruto.EnterMoveNextControl = True
        Me.txtValorBruto.Location = New System.Drawing.Point(107, 262)
        Me.txtValorBruto.MenuManager = Me.RibbonControl1
        Me.txtValorBruto.Name = "txtValorBruto"
        Me.txtValorBruto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorBruto.Properties.Appearance.Options.UseFont = True
        Me.txtValorBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorBruto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorBruto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorBruto.Size = New System.Drawing.Size(103, 20)
        Me.txtValorBruto.TabIndex = 12
        '
        'txtCodigoCredorDevedor
        '
        Me.txtCodigoCredorDevedor.EditValue = ""
        Me.txtCodigoCredorDevedor.EnterMoveNextControl = True
        Me.txtCodigoCredorDevedor.Location = New System.Drawing.Point(72, 76)
        Me.txtCodigoCredorDevedor.MenuManager = Me.RibbonControl1
        Me.txtCodigoCredorDevedor.Name = "txtCodigoCredorDevedor"
        Me.txtCodigoCredorDevedor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCredorDevedor.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCredorDevedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCredorDevedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCredorDevedor.Size = New System.Drawing.Size(145, 20)
        Me.txtCodigoCredorDevedor.TabIndex = 2
        '
        'btnSelecionaContas
        '
        Me.btnSelecionaContas.Image = CType(resources.GetObject("btnSelecionaContas.Image"), System.Drawing.Image)
        Me.btnSelecionaContas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelecionaContas.Location = New System.Drawing.Point(869, 24)
        Me.btnSelecionaContas.Name = "btnSelecionaContas"
        Me.btnSelecionaContas.Size = New System.Drawing.Size(40, 40)
        Me.btnSelecionaContas.TabIndex = 26
        Me.btnSelecionaContas.ToolTip = "Marca ou desmarca as contas na lista"
        '
        'txtCriterioProcura
        '
        Me.txtCriterioProcura.Location = New System.Drawing.Point(656, 40)
        Me.txtCriterioProcura.MenuManager = Me.RibbonControl1
        Me.txtCriterioProcura.Name = "txtCriterioProcura"
        Me.txtCriterioProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioProcura.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioProcura.Size = New System.Drawing.Size(165, 20)
        Me.txtCriterioProcura.TabIndex = 25
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.EnterMoveNextControl = True
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(533, 40)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(119, 20)
        Me.cmbOpcaoProcura.TabIndex = 24
        '
        'btnProximoCalendario
        '
        Me.btnProximoCalendario.Image = CType(resources.GetObject("btnProximoCalendario.Image"), System.Drawing.Image)
        Me.btnProximoCalendario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProximoCalendario.Location = New System.Drawing.Point(970, 220)
        Me.btnProximoCalendario.Name = "btnProximoCalendario"
        Me.btnProximoCalendario.Size = New System.Drawing.Size(27, 36)
        Me.btnProximoCalendario.TabIndex = 30
        '
        'btnVoltaCalendario
        '
        Me.btnVoltaCalendario.Image = CType(resources.GetObject("btnVoltaCalendario.Image"), System.Drawing.Image)
        Me.btnVoltaCalendario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnVoltaCalendario.Location = New System.Drawing.Point(926, 220)
        Me.btnVoltaCalendario.Name = "btnVoltaCalendario"
        Me.btnVoltaCalendario.Size = New System.Drawing.Size(40, 36)
        Me.btnVoltaCalendario.TabIndex = 29
        '
        'cmbDataBase
        '
        Me.cmbDataBase.Location = New System.Drawing.Point(672, 236)
        Me.cmbDataBase.MenuManager = Me.RibbonControl1
        Me.cmbDataBase.Name = "cmbDataBase"
        Me.cmbDataBase.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDataBase.Properties.Appearance.Options.UseFont = True
        Me.cmbDataBase.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbDataBase.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbDataBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDataBase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDataBase.Size = New System.Drawing.Size(206, 20)
        Me.cmbDataBase.TabIndex = 28
        '
        'cmbOpcaoConta
        '
        Me.cmbOpcaoConta.Location = New System.Drawing.Point(533, 236)
        Me.cmbOpcaoConta.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoConta.Name = "cmbOpcaoConta"
        Me.cmbOpcaoConta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoConta.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoConta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoConta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoConta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoConta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoConta.Size = New System.Drawing.Size(135, 20)
        Me.cmbOpcaoConta.TabIndex = 27
        '
        'grdControlContas
        '
        Me.grdControlContas.Location = New System.Drawing.Point(530, 71)
        Me.grdControlContas.MainView = Me.grdViewContas
        Me.grdControlContas.MenuManager = Me.RibbonControl1
        Me.grdControlContas.Name = "grdControlContas"
        Me.grdControlContas.Size = New System.Drawing.Size(470, 123)
        Me.grdControlContas.TabIndex = 4
        Me.grdControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContas})
        '
        'grdViewContas
        '
        Me.grdViewContas.GridControl = Me.grdControlContas
        Me.grdViewContas.Name = "grdViewContas"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.lciGridContasCalendario, Me.LayoutControlGroup3, Me.lcgGrupoContasGeral})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Configuração"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoStatusCalendario, Me.lciDataBaseCalendario, Me.lciBtnVoltaCalendario, Me.lciBtnProximoCalendario, Me.lciCalendario, Me.lciBtnAtualizarContasCalendario})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(528, 196)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(474, 295)
        Me.LayoutControlGroup2.Text = "Calendário"
        '
        'lciOpcaoStatusCalendario
        '
        Me.lciOpcaoStatusCalendario.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciOpcaoStatusCalendario.AppearanceItemCaption.Options.UseFont = True
        Me.lciOpcaoStatusCalendario.Control = Me.cmbOpcaoConta
    End Sub
End Class
