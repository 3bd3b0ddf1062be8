Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_concilia_caixa))
        '
        'lblResultadoFinal
        '
        Me.lblResultadoFinal.Location = New System.Drawing.Point(901, 329)
        Me.lblResultadoFinal.Name = "lblResultadoFinal"
        Me.lblResultadoFinal.Size = New System.Drawing.Size(102, 16)
        Me.lblResultadoFinal.StyleController = Me.LayoutControl1
        Me.lblResultadoFinal.TabIndex = 13
        Me.lblResultadoFinal.Text = "0,00"
        '
        'lblResultadoTotalSistema
        '
        Me.lblResultadoTotalSistema.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblResultadoTotalSistema.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultadoTotalSistema.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblResultadoTotalSistema.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResultadoTotalSistema.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblResultadoTotalSistema.Location = New System.Drawing.Point(901, 309)
        Me.lblResultadoTotalSistema.Name = "lblResultadoTotalSistema"
        Me.lblResultadoTotalSistema.Size = New System.Drawing.Size(102, 16)
        Me.lblResultadoTotalSistema.StyleController = Me.LayoutControl1
        Me.lblResultadoTotalSistema.TabIndex = 12
        Me.lblResultadoTotalSistema.Text = "0,00"
        '
        'lblResultadoTotalBordero
        '
        Me.lblResultadoTotalBordero.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblResultadoTotalBordero.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultadoTotalBordero.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblResultadoTotalBordero.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResultadoTotalBordero.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblResultadoTotalBordero.Location = New System.Drawing.Point(901, 289)
        Me.lblResultadoTotalBordero.Name = "lblResultadoTotalBordero"
        Me.lblResultadoTotalBordero.Size = New System.Drawing.Size(102, 16)
        Me.lblResultadoTotalBordero.StyleController = Me.LayoutControl1
        Me.lblResultadoTotalBordero.TabIndex = 11
        Me.lblResultadoTotalBordero.Text = "0,00"
        '
        'lblBorderoTotal
        '
        Me.lblBorderoTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBorderoTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBorderoTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBorderoTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBorderoTotal.Location = New System.Drawing.Point(901, 244)
        Me.lblBorderoTotal.Name = "lblBorderoTotal"
        Me.lblBorderoTotal.Size = New System.Drawing.Size(102, 16)
        Me.lblBorderoTotal.StyleController = Me.LayoutControl1
        Me.lblBorderoTotal.TabIndex = 10
        Me.lblBorderoTotal.Text = "0,00"
        '
        'lblSistemaValorLiquido
        '
        Me.lblSistemaValorLiquido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSistemaValorLiquido.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistemaValorLiquido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSistemaValorLiquido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSistemaValorLiquido.Location = New System.Drawing.Point(901, 139)
        Me.lblSistemaValorLiquido.Name = "lblSistemaValorLiquido"
        Me.lblSistemaValorLiquido.Size = New System.Drawing.Size(102, 16)
        Me.lblSistemaValorLiquido.StyleController = Me.LayoutControl1
        Me.lblSistemaValorLiquido.TabIndex = 9
        Me.lblSistemaValorLiquido.Text = "0,00"
        '
        'lblBorderoRetiradas
        '
        Me.lblBorderoRetiradas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBorderoRetiradas.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBorderoRetiradas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBorderoRetiradas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBorderoRetiradas.Location = New System.Drawing.Point(901, 224)
        Me.lblBorderoRetiradas.Name = "lblBorderoRetiradas"
        Me.lblBorderoRetiradas.Size = New System.Drawing.Size(102, 16)
        Me.lblBorderoRetiradas.StyleController = Me.LayoutControl1
        Me.lblBorderoRetiradas.TabIndex = 8
        Me.lblBorderoRetiradas.Text = "0,00"
        '
        'lblBorderoPagamentos
        '
        Me.lblBorderoPagamentos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBorderoPagamentos.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBorderoPagamentos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBorderoPagamentos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBorderoPagamentos.Location = New System.Drawing.Point(901, 204)
        Me.lblBorderoPagamentos.Name = "lblBorderoPagamentos"
        Me.lblBorderoPagamentos.Size = New System.Drawing.Size(102, 16)
        Me.lblBorderoPagamentos.StyleController = Me.LayoutControl1
        Me.lblBorderoPagamentos.TabIndex = 7
        Me.lblBorderoPagamentos.Text = "0,00"
        '
        'lblSistemaValorBruto
        '
        Me.lblSistemaValorBruto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSistemaValorBruto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistemaValorBruto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSistemaValorBruto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSistemaValorBruto.Location = New System.Drawing.Point(901, 59)
        Me.lblSistemaValorBruto.Name = "lblSistemaValorBruto"
        Me.lblSistemaValorBruto.Size = New System.Drawing.Size(102, 16)
        Me.lblSistemaValorBruto.StyleController = Me.LayoutControl1
        Me.lblSistemaValorBruto.TabIndex = 6
        Me.lblSistemaValorBruto.Text = "0,00"
        '
        'lblNumeroFechamento
        '
        Me.lblNumeroFechamento.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroFechamento.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroFechamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroFechamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroFechamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNumeroFechamento.Location = New System.Drawing.Point(786, 18)
        Me.lblNumeroFechamento.MaximumSize = New System.Drawing.Size(224, 20)
        Me.lblNumeroFechamento.Name = "lblNumeroFechamento"
        Me.lblNumeroFechamento.Size = New System.Drawing.Size(220, 15)
        Me.lblNumeroFechamento.StyleController = Me.LayoutControl1
        Me.lblNumeroFechamento.TabIndex = 5
        Me.lblNumeroFechamento.Text = "0"
        '
        'tabGeral
        '
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.Aba_Fechamentos
        Me.tabGeral.Size = New System.Drawing.Size(784, 590)
        Me.tabGeral.TabIndex = 4
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Fechamentos, Me.Aba_Conciliacao, Me.Aba_Cupons, Me.Aba_Informacoes, Me.Aba_GerenteVirtual, Me.Aba_Historico})
        '
        'Aba_Fechamentos
        '
        Me.Aba_Fechamentos.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Fechamentos.Appearance.Header.Options.UseFont = True
        Me.Aba_Fechamentos.Controls.Add(Me.LayoutControl2)
        Me.Aba_Fechamentos.Image = CType(resources.GetObject("Aba_Fechamentos.Image"), System.Drawing.Image)
        Me.Aba_Fechamentos.Name = "Aba_Fechamentos"
        Me.Aba_Fechamentos.Size = New System.Drawing.Size(778, 559)
        Me.Aba_Fechamentos.Text = "Fechamentos"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlResumo)
        Me.LayoutControl2.Controls.Add(Me.grdControlFechamentos)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(559, 500, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlResumo
        '
        Me.grdControlResumo.Location = New System.Drawing.Point(2, 336)
        Me.grdControlResumo.MainView = Me.grdViewResumo
        Me.grdControlResumo.MenuManager = Me.RibbonControl1
        Me.grdControlResumo.Name = "grdControlResumo"
        Me.grdControlResumo.Size = New System.Drawing.Size(774, 221)
        Me.grdControlResumo.TabIndex = 5
        Me.grdControlResumo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResumo})
        '
        'grdViewResumo
        '
        Me.grdViewResumo.GridControl = Me.grdControlResumo
        Me.grdViewResumo.Name = "grdViewResumo"
        '
        'grdControlFechamentos
        '
        Me.grdControlFechamentos.Location = New System.Drawing.Point(2, 18)
        Me.grdControlFechamentos.MainView = Me.grdViewFechamentos
        Me.grdControlFechamentos.MenuManager = Me.RibbonControl1
        Me.grdControlFechamentos.Name = "grdControlFechamentos"
        Me.grdControlFechamentos.Size = New System.Drawing.Size(774, 298)
        Me.grdControlFechamentos.TabIndex = 4
        Me.grdControlFechamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFechamentos})
        '
        'grdViewFechamentos
        '
        Me.grdViewFechamentos.GridControl = Me.grdControlFechamentos
        Me.grdViewFechamentos.Name = "grdViewFechamentos"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabFechamentos, Me.lciTabFechamentosRecebimentos})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lciTabFechamentos
        '
        Me.lciTabFechamentos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTabFechamentos.AppearanceItemCaption.Options.UseFont = True
        Me.lciTabFechamentos.Control = Me.grdControlFechamentos
        Me.lciTabFechamentos.CustomizationFormText = "Fechamentos"
        Me.lciTabFechamentos.Location = New System.Drawing.Point(0, 0)
        Me.lciTabFechamentos.Name = "lciTabFechamentos"
        Me.lciTabFechamentos.Size = New System.Drawing.Size(778, 318)
        Me.lciTabFechamentos.Text = "Fechamentos (Duplo Click ou Enter=Carrega dados do Fechamento)"
        Me.lciTabFechamentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabFechamentos.TextSize = New System.Drawing.Size(381, 13)
        '
        'lciTabFechamentosRecebimentos
        '
        Me.lciTabFechamentosRecebimentos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTabFechamentosRecebimentos.AppearanceItemCaption.Options.UseFont = True
        Me.lciTabFechamentosRecebimentos.Control = Me.grdControlResumo
        Me.lciTabFechamentosRecebimentos.CustomizationFormText = "Recebimentos"
        Me.lciTabFechamentosRecebimentos.Location = New System.Drawing.Point(0, 318)
        Me.lciTabFechamentosRecebimentos.Name = "lciTabFechamentosRecebimentos"
        Me.lciTabFechamentosRecebimentos.Size = New System.Drawing.Size(778, 241)
        Me.lciTabFechamentosRecebimentos.Text = "Recebimentos"
        Me.lciTabFechamentosRecebimentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabFechamentosRecebimentos.TextSize = New System.Drawing.Size(381, 13)
        '
        'Aba_Conciliacao
        '
        Me.Aba_Conciliacao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Conciliacao.Appearance.Header.Options.UseFont = True
        Me.Aba_Conciliacao.Controls.Add(Me.LayoutControl3)
        Me.Aba_Conciliacao.Image = CType(resources.GetObject("Aba_Conciliacao.Image"), System.Drawing.Image)
        Me.Aba_Conciliacao.Name = "Aba_Conciliacao"
        Me.Aba_Conciliacao.Size = New System.Drawing.Size(778, 559)
        Me.Aba_Conciliacao.Text = "Conciliação"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlPagamentos)
        Me.LayoutControl3.Controls.Add(Me.grdControlResumoFinanceiro)
        Me.LayoutControl3.Controls.Add(Me.grdControlLancamento)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.lcgConciliacao
        Me.LayoutControl3.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlPagamentos
        '
        Me.grdControlPagamentos.Location = New System.Drawing.Point(2, 224)
        Me.grdControlPagamentos.MainView = Me.grdViewPagamentos
        Me.grdControlPagamentos.MenuManager = Me.RibbonControl1
        Me.grdControlPagamentos.Name = "grdControlPagamentos"
        Me.grdControlPagamentos.Size = New System.Drawing.Size(774, 151)
        Me.grdControlPagamentos.TabIndex = 6
        Me.grdControlPagamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPagamentos})
        '
        'grdViewPagamentos
        '
        Me.grdViewPagamentos.GridControl = Me.grdControlPagamentos
        Me.grdViewPagamentos.Name = "grdViewPagamentos"
        '
        'grdControlResumoFinanceiro
        '
        Me.grdControlResumoFinanceiro.Location = New System.Drawing.Point(2, 395)
        Me.grdControlResumoFinanceiro.MainView = Me.grdViewResumoFinanceiro
        Me.grdControlResumoFinanceiro.MenuManager = Me.RibbonControl1
        Me.grdControlResumoFinanceiro.Name = "grdControlResumoFinanceiro"
        Me.grdControlResumoFinanceiro.Size = New System.Drawing.Size(774, 162)
        Me.grdControlResumoFinanceiro.TabIndex = 5
        Me.grdControlResumoFinanceiro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResumoFinanceiro})
        '
        'grdViewResumoFinanceiro
        '
        Me.grdViewResumoFinanceiro.GridControl = Me.grdControlResumoFinanceiro
        Me.grdViewResumoFinanceiro.Name = "grdViewResumoFinanceiro"
        '
        'grdControlLancamento
        '
        Me.grdControlLancamento.Location = New System.Drawing.Point(2, 18)
        Me.grdControlLancamento.MainView = Me.grdViewLancamento
        Me.grdControlLancamento.MenuManager = Me.RibbonControl1
        Me.grdControlLancamento.Name = "grdControlLancamento"
        Me.grdControlLancamento.Size = New System.Drawing.Size(774, 186)
        Me.grdControlLancamento.TabIndex = 4
        Me.grdControlLancamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLancamento})
        '
        'grdViewLancamento
        '
        Me.grdViewLancamento.GridControl = Me.grdControlLancamento
        Me.grdViewLancamento.Name = "grdViewLancamento"
        '
        'lcgConciliacao
        '
        Me.lcgConciliacao.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgConciliacao.AppearanceGroup.Options.UseFont = True
        Me.lcgConciliacao.CustomizationFormText = "Lançamento"
        Me.lcgConciliacao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgConciliacao.GroupBordersVisible = False
        Me.lcgConciliacao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLancamento, Me.lciResumoFinanceiro, Me.lciLancamentosPagamentos})
        Me.lcgConciliacao.Location = New System.Drawing.Point(0, 0)
        Me.lcgConciliacao.Name = "lcgConciliacao"
        Me.lcgConciliacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgConciliacao.ShowInCustomizationForm = False
        Me.lcgConciliacao.Size = New System.Drawing.Size(778, 559)
        Me.lcgConciliacao.Text = "Lançamento"
        Me.lcgConciliacao.TextVisible = False
        '
        'lciLancamento
        '
        Me.lciLancamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLancamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciLancamento.Control = Me.grdControlLancamento
        Me.lciLancamento.CustomizationFormText = "Lançamento"
        Me.lciLancamento.Location = New System.Drawing.Point(0, 0)
        Me.lciLancamento.Name = "lciLancamento"
        Me.lciLancamento.ShowInCustomizationForm = False
        Me.lciLancamento.Size = New System.Drawing.Size(778, 206)
        Me.lciLancamento.Text = "Lançamento"
        Me.lciLancamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLancamento.TextSize = New System.Drawing.Size(107, 13)
        '
        'lciResumoFinanceiro
        '
        Me.lciResumoFinanceiro.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciResumoFinanceiro.AppearanceItemCaption.Options.UseFont = True
        Me.lciResumoFinanceiro.Control = Me.grdControlResumoFinanceiro
        Me.lciResumoFinanceiro.CustomizationFormText = "Resumo Financeiro"
        Me.lciResumoFinanceiro.Location = New System.Drawing.Point(0, 377)
        Me.lciResumoFinanceiro.Name = "lciResumoFinanceiro"
        Me.lciResumoFinanceiro.Size = New System.Drawing.Size(778, 182)
        Me.lciResumoFinanceiro.Text = "Resumo Financeiro"
        Me.lciResumoFinanceiro.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciResumoFinanceiro.TextSize = New System.Drawing.Size(107, 13)
        '
        'lciLancamentosPagamentos
        '
        Me.lciLancamentosPagamentos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLancamentosPagamentos.AppearanceItemCaption.Options.UseFont = True
        Me.lciLancamentosPagamentos.Control = Me.grdControlPagamentos
        Me.lciLancamentosPagamentos.CustomizationFormText = "Pagamentos"
        Me.lciLancamentosPagamentos.Location = New System.Drawing.Point(0, 206)
        Me.lciLancamentosPagamentos.Name = "lciLancamentosPagamentos"
        Me.lciLancamentosPagamentos.Size = New System.Drawing.Size(778, 171)
        Me.lciLancamentosPagamentos.Text = "Pagamentos"
        Me.lciLancamentosPagamentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLancamentosPagamentos.TextSize = New System.Drawing.Size(107, 13)
        '
        'Aba_Cupons
        '
        Me.Aba_Cupons.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Cupons.Appearance.Header.Options.UseFont = True
        Me.Aba_Cupons.Controls.Add(Me.LayoutControl4)
        Me.Aba_Cupons.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Cupons.Image = CType(resources.GetObject("Aba_Cupons.Image"), System.Drawing.Image)
        Me.Aba_Cupons.Name = "Aba_Cupons"
        Me.Aba_Cupons.Size = New System.Drawing.Size(778, 559)
        Me.Aba_Cupons.Text = "Cupons"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlCuponsRecebimentos)
        Me.LayoutControl4.Controls.Add(Me.grdControlCuponsProdutos)
        Me.LayoutControl4.Controls.Add(Me.grdControlCupons)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup3
        Me.LayoutControl4.Size = New System.Drawing.Size(778, 559)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlCuponsRecebimentos
        '
        Me.grdControlCuponsRecebimentos.Location = New System.Drawing.Point(433, 297)
        Me.grdControlCuponsRecebimentos.MainView = Me.grdViewCuponsRecebimentos
        Me.grdControlCuponsRecebimentos.MenuManager = Me.RibbonControl1
        Me.grdControlCuponsRecebimentos.Name = "grdControlCuponsRecebimentos"
        Me.grdControlCuponsRecebimentos.Size = New System.Drawing.Size(343, 260)
        Me.grdControlCuponsRecebimentos.TabIndex = 6
        Me.grdControlCuponsRecebimentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCuponsRecebimentos})
        '
        'grdViewCuponsRecebimentos
        '
        Me.grdViewCuponsRecebimentos.GridControl = Me.grdControlCuponsRecebimentos
        Me.grdViewCuponsRecebimentos.Name = "grdViewCuponsRecebimentos"
        '
        'grdControlCuponsProdutos
        '
        Me.grdControlCuponsProdutos.Location = New System.Drawing.Point(2, 297)
        Me.grdControlCuponsProdutos.MainView = Me.grdViewCuponsProdutos
        Me.grdControlCuponsProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlCuponsProdutos.Name = "grdControlCuponsProdutos"
        Me.grdControlCuponsProdutos.Size = New System.Drawing.Size(427, 260)
        Me.grdControlCuponsProdutos.TabIndex = 5
        Me.grdControlCuponsProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCuponsProdutos})
        '
        'grdViewCuponsProdutos
        '
        Me.grdViewCuponsProdutos.GridControl = Me.grdControlCuponsProdutos
        Me.grdViewCuponsProdutos.Name = "grdViewCuponsProdutos"
        '
        'grdControlCupons
        '
        Me.grdControlCupons.Location = New System.Drawing.Point(0, 16)
        Me.grdControlCupons.MainView = Me.grdViewCupons
        Me.grdControlCupons.MenuManager = Me.RibbonControl1
        Me.grdControlCupons.Name = "grdControlCupons"
        Me.grdControlCupons.Size = New System.Drawing.Size(778, 263)
        Me.grdControlCupons.TabIndex = 4
        Me.grdControlCupons.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCupons})
        '
        'grdViewCupons
        '
        Me.grdViewCupons.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewCupons.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewCupons.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn29, Me.GridColumn34, Me.GridColumn31, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn26, Me.GridColumn21, Me.GridColumn27, Me.GridColumn28, Me.GridColumn30, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn32, Me.GridColumn33})
        Me.grdViewCupons.GridControl = Me.grdControlCupons
        Me.grdViewCupons.Name = "grdViewCupons"
        Me.grdViewCupons.OptionsView.ColumnAutoWidth = False
        Me.grdViewCupons.OptionsView.ShowAutoFilterRow = True
        Me.grdViewCupons.OptionsView.ShowFooter = True
        Me.grdViewCupons.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn1.AppearanceCell.Options.UseFont = True
        Me.GridColumn1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn1.AppearanceHeader.Options.UseFont = True
        Me.GridColumn1.Caption = "N° Cupom"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn1.FieldName = "N° Cupom"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn2.AppearanceHeader.Options.UseFont = True
        Me.GridColumn2.Caption = "N° Pedido"
        Me.GridColumn2.FieldName = "N° Pedido"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn3.AppearanceCell.Options.UseFont = True
        Me.GridColumn3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn3.AppearanceHeader.Options.UseFont = True
        Me.GridColumn3.Caption = "Data Operação"
        Me.GridColumn3.FieldName = "Data Operação"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn4.AppearanceCell.Options.UseFont = True
        Me.GridColumn4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn4.AppearanceHeader.Options.UseFont = True
        Me.GridColumn4.Caption = "Cpf/Cnpj"
        Me.GridColumn4.FieldName = "Cpf/Cnpj"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn5.AppearanceCell.Options.UseFont = True
        Me.GridColumn5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn5.AppearanceHeader.Options.UseFont = True
        Me.GridColumn5.Caption = "Dinheiro"
        Me.GridColumn5.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "Dinheiro"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Dinheiro", "{0:c2}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn6.AppearanceCell.Options.UseFont = True
        Me.GridColumn6.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn6.AppearanceHeader.Options.UseFont = True
        Me.GridColumn6.Caption = "Cheque"
        Me.GridColumn6.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "Cheque"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn6.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cheque", "{0:c2}")})
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn7.AppearanceCell.Options.UseFont = True
        Me.GridColumn7.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn7.AppearanceHeader.Options.UseFont = True
        Me.GridColumn7.Caption = "Cartão"
        Me.GridColumn7.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "Cartão"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn7.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cartão", "{0:c2}")})
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn8.AppearanceCell.Options.UseFont = True
        Me.GridColumn8.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn8.AppearanceHeader.Options.UseFont = True
        Me.GridColumn8.Caption = "Ticket"
        Me.GridColumn8.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "Ticket"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Ticket", "{0:c2}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn9.AppearanceCell.Options.UseFont = True
        Me.GridColumn9.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn9.AppearanceHeader.Options.UseFont = True
        Me.GridColumn9.Caption = "Cortesia"
        Me.GridColumn9.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "Cortesia"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Cortesia", "{0:c2}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn10.AppearanceCell.Options.UseFont = True
        Me.GridColumn10.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn10.AppearanceHeader.Options.UseFont = True
        Me.GridColumn10.Caption = "Pendura"
        Me.GridColumn10.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "Pendura"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Pendura", "{0:c2}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn11.AppearanceCell.Options.UseFont = True
        Me.GridColumn11.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn11.AppearanceHeader.Options.UseFont = True
        Me.GridColumn11.Caption = "Total Produto"
        Me.GridColumn11.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "Total Produto"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Produto", "{0:c2}")})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn12.AppearanceCell.Options.UseFont = True
        Me.GridColumn12.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn12.AppearanceHeader.Options.UseFont = True
        Me.GridColumn12.Caption = "Total Serviço"
        Me.GridColumn12.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "Total Serviço"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Serviço", "{0:c2}")})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn13.AppearanceCell.Options.UseFont = True
        Me.GridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn13.AppearanceHeader.Options.UseFont = True
        Me.GridColumn13.Caption = "Total Desconto"
        Me.GridColumn13.DisplayFormat.FormatString = "{0:c2}"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "Total Desconto"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Desconto", "{0:c2}")})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn14.AppearanceCell.Options.UseFont = True
    End Sub

End Class
