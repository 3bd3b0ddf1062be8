Partial Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_orcamento))
        Me.LayoutControlItem29.Control = Me.txtObsPagamento
        Me.LayoutControlItem29.CustomizationFormText = "Observação Negociação"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(564, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(263, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Observação Pagamento"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(339, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.grdControlDeposito
        Me.LayoutControlItem50.CustomizationFormText = "Conta Depósito"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 327)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(354, 164)
        Me.LayoutControlItem50.Text = "Conta Depósito"
        Me.LayoutControlItem50.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(339, 13)
        '
        'Aba_layout
        '
        Me.Aba_layout.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_layout.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_layout.Image = CType(resources.GetObject("Aba_layout.Image"), System.Drawing.Image)
        Me.Aba_layout.Name = "Aba_layout"
        Me.Aba_layout.PageVisible = False
        Me.Aba_layout.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_layout.Text = "Layout / Fluxograma"
        '
        'Aba_Confirmacao
        '
        Me.Aba_Confirmacao.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Confirmacao.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Confirmacao.Controls.Add(Me.LayoutControl3)
        Me.Aba_Confirmacao.Image = CType(resources.GetObject("Aba_Confirmacao.Image"), System.Drawing.Image)
        Me.Aba_Confirmacao.Name = "Aba_Confirmacao"
        Me.Aba_Confirmacao.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Confirmacao.Text = "Confirmação"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.dtpDataCompetencia)
        Me.LayoutControl3.Controls.Add(Me.btnConsultaEntrega)
        Me.LayoutControl3.Controls.Add(Me.txtObsOperacao)
        Me.LayoutControl3.Controls.Add(Me.txtObsCompras)
        Me.LayoutControl3.Controls.Add(Me.txtObsFinanceiro)
        Me.LayoutControl3.Controls.Add(Me.grdControlAgenda)
        Me.LayoutControl3.Controls.Add(Me.dtpEntrega)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 433, 250, 350)
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'dtpDataCompetencia
        '
        Me.dtpDataCompetencia.EditValue = Nothing
        Me.dtpDataCompetencia.EnterMoveNextControl = True
        Me.dtpDataCompetencia.Location = New System.Drawing.Point(2, 18)
        Me.dtpDataCompetencia.MenuManager = Me.RibbonControl1
        Me.dtpDataCompetencia.Name = "dtpDataCompetencia"
        Me.dtpDataCompetencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataCompetencia.Properties.Appearance.Options.UseFont = True
        Me.dtpDataCompetencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataCompetencia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataCompetencia.Size = New System.Drawing.Size(830, 20)
        Me.dtpDataCompetencia.TabIndex = 9
        '
        'btnConsultaEntrega
        '
        Me.btnConsultaEntrega.Image = CType(resources.GetObject("btnConsultaEntrega.Image"), System.Drawing.Image)
        Me.btnConsultaEntrega.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaEntrega.Location = New System.Drawing.Point(960, 2)
        Me.btnConsultaEntrega.Name = "btnConsultaEntrega"
        Me.btnConsultaEntrega.Size = New System.Drawing.Size(40, 36)
        Me.btnConsultaEntrega.TabIndex = 14
        Me.btnConsultaEntrega.Text = "SimpleButton2"
        '
        'txtObsOperacao
        '
        Me.txtObsOperacao.Location = New System.Drawing.Point(2, 428)
        Me.txtObsOperacao.MenuManager = Me.RibbonControl1
        Me.txtObsOperacao.Name = "txtObsOperacao"
        Me.txtObsOperacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsOperacao.Properties.Appearance.Options.UseFont = True
        Me.txtObsOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsOperacao.Size = New System.Drawing.Size(998, 61)
        Me.txtObsOperacao.TabIndex = 13
        Me.txtObsOperacao.UseOptimizedRendering = True
        '
        'txtObsCompras
        '
        Me.txtObsCompras.Location = New System.Drawing.Point(2, 354)
        Me.txtObsCompras.MenuManager = Me.RibbonControl1
        Me.txtObsCompras.Name = "txtObsCompras"
        Me.txtObsCompras.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsCompras.Properties.Appearance.Options.UseFont = True
        Me.txtObsCompras.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsCompras.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsCompras.Size = New System.Drawing.Size(998, 54)
        Me.txtObsCompras.TabIndex = 12
        Me.txtObsCompras.UseOptimizedRendering = True
        '
        'txtObsFinanceiro
        '
        Me.txtObsFinanceiro.Location = New System.Drawing.Point(2, 263)
        Me.txtObsFinanceiro.MenuManager = Me.RibbonControl1
        Me.txtObsFinanceiro.Name = "txtObsFinanceiro"
        Me.txtObsFinanceiro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsFinanceiro.Properties.Appearance.Options.UseFont = True
        Me.txtObsFinanceiro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObsFinanceiro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObsFinanceiro.Size = New System.Drawing.Size(998, 71)
        Me.txtObsFinanceiro.TabIndex = 11
        Me.txtObsFinanceiro.UseOptimizedRendering = True
        '
        'grdControlAgenda
        '
        Me.grdControlAgenda.Location = New System.Drawing.Point(2, 58)
        Me.grdControlAgenda.MainView = Me.grdViewAgenda
        Me.grdControlAgenda.MenuManager = Me.RibbonControl1
        Me.grdControlAgenda.Name = "grdControlAgenda"
        Me.grdControlAgenda.Size = New System.Drawing.Size(998, 185)
        Me.grdControlAgenda.TabIndex = 10
        Me.grdControlAgenda.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAgenda})
        '
        'grdViewAgenda
        '
        Me.grdViewAgenda.GridControl = Me.grdControlAgenda
        Me.grdViewAgenda.Name = "grdViewAgenda"
        '
        'dtpEntrega
        '
        Me.dtpEntrega.EditValue = New Date(2016, 8, 2, 17, 28, 49, 63)
        Me.dtpEntrega.Location = New System.Drawing.Point(836, 18)
        Me.dtpEntrega.MenuManager = Me.RibbonControl1
        Me.dtpEntrega.Name = "dtpEntrega"
        Me.dtpEntrega.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEntrega.Properties.Appearance.Options.UseFont = True
        Me.dtpEntrega.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpEntrega.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpEntrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEntrega.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEntrega.Size = New System.Drawing.Size(120, 20)
        Me.dtpEntrega.TabIndex = 10
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem47})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.dtpEntrega
        Me.LayoutControlItem38.CustomizationFormText = "Data de Entrega"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(834, 0)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "Data de Entrega"
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.grdControlAgenda
        Me.LayoutControlItem39.CustomizationFormText = "Agenda"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(1002, 205)
        Me.LayoutControlItem39.Text = "Agenda"
        Me.LayoutControlItem39.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.txtObsFinanceiro
        Me.LayoutControlItem40.CustomizationFormText = "Observação Setor Financeiro"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(1002, 91)
        Me.LayoutControlItem40.Text = "Observação Setor Financeiro"
        Me.LayoutControlItem40.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.txtObsCompras
        Me.LayoutControlItem41.CustomizationFormText = "Observação Compras"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(1002, 74)
        Me.LayoutControlItem41.Text = "Observação Compras"
        Me.LayoutControlItem41.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtObsOperacao
        Me.LayoutControlItem42.CustomizationFormText = "Observação Operação"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 410)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(1002, 81)
        Me.LayoutControlItem42.Text = "Observação Operação"
        Me.LayoutControlItem42.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(162, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.btnConsultaEntrega
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(958, 0)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(44, 0)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.Text = "LayoutControlItem43"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextToControlDistance = 0
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.dtpDataCompetencia
        Me.LayoutControlItem47.CustomizationFormText = "Data Competência"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(834, 40)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "Data Competência"
        Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(162, 13)
        Me.LayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'Aba_Gw
        '
        Me.Aba_Gw.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Gw.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Gw.Controls.Add(Me.LayoutControl4)
        Me.Aba_Gw.Image = CType(resources.GetObject("Aba_Gw.Image"), System.Drawing.Image)
        Me.Aba_Gw.Name = "Aba_Gw"
        Me.Aba_Gw.PageVisible = False
        Me.Aba_Gw.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Gw.Text = "Configuração Gw"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlHistorico)
        Me.LayoutControl4.Controls.Add(Me.grdControlLicenca)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.Root = Me.LayoutControlGroup7
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(2, 287)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(998, 202)
        Me.grdControlHistorico.TabIndex = 5
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'grdControlLicenca
        '
        Me.grdControlLicenca.Location = New System.Drawing.Point(2, 18)
        Me.grdControlLicenca.MainView = Me.grdViewLicenca
        Me.grdControlLicenca.MenuManager = Me.RibbonControl1
        Me.grdControlLicenca.Name = "grdControlLicenca"
        Me.grdControlLicenca.Size = New System.Drawing.Size(998, 249)
        Me.grdControlLicenca.TabIndex = 4
        Me.grdControlLicenca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLicenca})
        '
        'grdViewLicenca
        '
        Me.grdViewLicenca.GridControl = Me.grdControlLicenca
        Me.grdViewLicenca.Name = "grdViewLicenca"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.grdControlLicenca
        Me.LayoutControlItem51.CustomizationFormText = "Licença Gw"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(1002, 269)
        Me.LayoutControlItem51.Text = "Licença Gw"
        Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(95, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.grdControlHistorico
        Me.LayoutControlItem52.CustomizationFormText = "Histórico Licença"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(1002, 222)
        Me.LayoutControlItem52.Text = "Histórico Licença"
        Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem52.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Historico.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Historico.Controls.Add(Me.LayoutControl5)
        Me.Aba_Historico.Image = CType(resources.GetObject("Aba_Historico.Image"), System.Drawing.Image)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Historico.Text = "Histórico"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.grdControlFaturamento)
        Me.LayoutControl5.Controls.Add(Me.grdControlProdutosProcura)
        Me.LayoutControl5.Controls.Add(Me.grdControlOrcamentos)
        Me.LayoutControl5.Controls.Add(Me.btnProcuraOrcamento)
        Me.LayoutControl5.Controls.Add(Me.txtCriterio)
        Me.LayoutControl5.Controls.Add(Me.dtpFinal)
        Me.LayoutControl5.Controls.Add(Me.dtpInicial)
        Me.LayoutControl5.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl5.Controls.Add(Me.cmbStatus)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl5.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl5.Root = Me.LayoutControlGroup8
        Me.LayoutControl5.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl5.TabIndex = 0
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlFaturamento
        '
        Me.grdControlFaturamento.Location = New System.Drawing.Point(8, 318)
        Me.grdControlFaturamento.MainView = Me.grdViewFaturamento
        Me.grdControlFaturamento.MenuManager = Me.RibbonControl1
        Me.grdControlFaturamento.Name = "grdControlFaturamento"
        Me.grdControlFaturamento.Size = New System.Drawing.Size(986, 165)
        Me.grdControlFaturamento.TabIndex = 12
        Me.grdControlFaturamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFaturamento})
        '
        'grdViewFaturamento
        '
        Me.grdViewFaturamento.GridControl = Me.grdControlFaturamento
        Me.grdViewFaturamento.Name = "grdViewFaturamento"
        '
        'grdControlProdutosProcura
        '
        Me.grdControlProdutosProcura.Location = New System.Drawing.Point(8, 318)
        Me.grdControlProdutosProcura.MainView = Me.grdViewProdutosProcura
        Me.grdControlProdutosProcura.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosProcura.Name = "grdControlProdutosProcura"
        Me.grdControlProdutosProcura.Size = New System.Drawing.Size(986, 165)
        Me.grdControlProdutosProcura.TabIndex = 11
        Me.grdControlProdutosProcura.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosProcura})
        '
        'grdViewProdutosProcura
        '
        Me.grdViewProdutosProcura.GridControl = Me.grdControlProdutosProcura
        Me.grdViewProdutosProcura.Name = "grdViewProdutosProcura"
        '
        'grdControlOrcamentos
        '
        Me.grdControlOrcamentos.Location = New System.Drawing.Point(5, 86)
        Me.grdControlOrcamentos.MainView = Me.grdViewOrcamentos
        Me.grdControlOrcamentos.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentos.Name = "grdControlOrcamentos"
        Me.grdControlOrcamentos.Size = New System.Drawing.Size(992, 203)
        Me.grdControlOrcamentos.TabIndex = 10
        Me.grdControlOrcamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentos})
        '
        'grdViewOrcamentos
        '
        Me.grdViewOrcamentos.GridControl = Me.grdControlOrcamentos
        Me.grdViewOrcamentos.Name = "grdViewOrcamentos"
        '
        'btnProcuraOrcamento
        '
        Me.btnProcuraOrcamento.Image = CType(resources.GetObject("btnProcuraOrcamento.Image"), System.Drawing.Image)
        Me.btnProcuraOrcamento.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraOrcamento.Location = New System.Drawing.Point(957, 30)
        Me.btnProcuraOrcamento.Name = "btnProcuraOrcamento"
        Me.btnProcuraOrcamento.Size = New System.Drawing.Size(40, 35)
        Me.btnProcuraOrcamento.TabIndex = 9
        Me.btnProcuraOrcamento.Text = "SimpleButton1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(488, 46)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(465, 20)
        Me.txtCriterio.TabIndex = 8
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2016, 8, 2, 20, 3, 37, 309)
        Me.dtpFinal.EnterMoveNextControl = True
        Me.dtpFinal.Location = New System.Drawing.Point(374, 46)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(110, 20)
        Me.dtpFinal.TabIndex = 7
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2016, 8, 2, 20, 3, 37, 309)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(260, 46)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(110, 20)
        Me.dtpInicial.TabIndex = 6
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.EnterMoveNextControl = True
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(119, 46)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(137, 20)
        Me.cmbOpcaoProcura.TabIndex = 5
        '
        'cmbStatus
        '
        Me.cmbStatus.EnterMoveNextControl = True
        Me.cmbStatus.Location = New System.Drawing.Point(5, 46)
        Me.cmbStatus.MenuManager = Me.RibbonControl1
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStatus.Properties.Appearance.Options.UseFont = True
        Me.cmbStatus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbStatus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStatus.Size = New System.Drawing.Size(110, 20)
        Me.cmbStatus.TabIndex = 4
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup9.CustomizationFormText = "Procura"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem31, Me.lciDataInicial, Me.lciDataFinal, Me.LayoutControlItem37, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.TabbedControlGroup3})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup9.Text = "Procura"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cmbStatus
        Me.LayoutControlItem26.CustomizationFormText = "Status"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(114, 40)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmbOpcaoProcura
        Me.LayoutControlItem31.CustomizationFormText = "Busca"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(115, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(128, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem31.Text = "Busca"
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(256, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.Text = "Data Inicial"
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(370, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.Text = "Data Final"
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtCriterio
        Me.LayoutControlItem37.CustomizationFormText = "Critério"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(484, 0)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(469, 40)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(469, 40)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(469, 40)
        Me.LayoutControlItem37.Text = "Critério"
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.btnProcuraOrcamento
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(953, 0)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.grdControlOrcamentos
        Me.LayoutControlItem45.CustomizationFormText = "Orçamento"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(996, 207)
        Me.LayoutControlItem45.Text = "Orçamento"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'TabbedControlGroup3
        '
        Me.TabbedControlGroup3.CustomizationFormText = "TabbedControlGroup3"
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 247)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup10
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(996, 240)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup10, Me.LayoutControlGroup11})
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "Produtos Procura"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem46})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(972, 193)
        Me.LayoutControlGroup10.Text = "Produtos Procura"
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.grdControlProdutosProcura
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(972, 193)
        Me.LayoutControlItem46.Text = "LayoutControlItem46"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CustomizationFormText = "Produto Faturamento"
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem48})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(972, 193)
        Me.LayoutControlGroup11.Text = "Produto Faturamento"
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.grdControlFaturamento
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(972, 193)
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
    End Sub

End Class
