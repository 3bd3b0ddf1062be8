Partial Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'ATENÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_emissao))
        Me.lblNumeroControle.Location = New System.Drawing.Point(5, 40)
        Me.lblNumeroControle.Name = "lblNumeroControle"
        Me.lblNumeroControle.Size = New System.Drawing.Size(62, 20)
        Me.lblNumeroControle.TabIndex = 7
        Me.lblNumeroOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroOrcamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroOrcamento.Location = New System.Drawing.Point(71, 40)
        Me.lblNumeroOrcamento.Name = "lblNumeroOrcamento"
        Me.lblNumeroOrcamento.Size = New System.Drawing.Size(97, 20)
        Me.lblNumeroOrcamento.TabIndex = 6
        Me.cmbOperacao.EnterMoveNextControl = True
        Me.cmbOperacao.Location = New System.Drawing.Point(375, 40)
        Me.cmbOperacao.MenuManager = Me.RibbonControl1
        Me.cmbOperacao.Name = "cmbOperacao"
        Me.cmbOperacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperacao.Properties.Appearance.Options.UseFont = True
        Me.cmbOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbOperacao.Size = New System.Drawing.Size(95, 20)
        Me.cmbOperacao.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Dados da NFe"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlGroup3, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem2, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem44})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup2.Text = "Dados da NFe"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblNumeroControle
        Me.LayoutControlItem4.CustomizationFormText = "Nº Ctrl"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(66, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(66, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nº Ctrl"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblNumeroOrcamento
        Me.LayoutControlItem3.CustomizationFormText = "Nº Orçamento"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(66, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(101, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(101, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Nº Orçamento"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmbOperacao
        Me.LayoutControlItem1.CustomizationFormText = "Operação"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(370, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Operação"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Dados Destinatário"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlGroup4, Me.TabbedControlGroup1, Me.LayoutControlItem42})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(996, 429)
        Me.LayoutControlGroup3.Text = "Dados Destinatário"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmbCadastro
        Me.LayoutControlItem5.CustomizationFormText = "Cadastro"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(122, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Cadastro"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtCodigoDestinatario
        Me.LayoutControlItem6.CustomizationFormText = "Código(F2-Procura)"
        Me.LayoutControlItem6.Image = CType(resources.GetObject("LayoutControlItem6.Image"), System.Drawing.Image)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(118, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(147, 43)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(143, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Código(F2-Procura)"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(335, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblFantasia
        Me.LayoutControlItem7.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(209, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Fantasia"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblRazao
        Me.LayoutControlItem8.CustomizationFormText = "Razão"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(470, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 34)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(210, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Razão"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblCnpj
        Me.LayoutControlItem9.CustomizationFormText = "Cnpj"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(680, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Cnpj"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblIe
        Me.LayoutControlItem10.CustomizationFormText = "IE"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(810, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 34)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "IE"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Dados do Produto"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem13, Me.LayoutControlItem41, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem43, Me.LayoutControlItem46, Me.LayoutControlItem21, Me.lcipMVAST, Me.lcipRedBCST, Me.lcipICMSST})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(990, 105)
        Me.LayoutControlGroup4.Text = "Dados do Produto"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCodigoProduto
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Image = CType(resources.GetObject("LayoutControlItem11.Image"), System.Drawing.Image)
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(144, 43)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Código (F2-Procura)"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(335, 16)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblDescricao
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(144, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(207, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Descrição"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtQtd
        Me.LayoutControlItem14.CustomizationFormText = "Quantidade"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(91, 40)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(76, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(76, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(76, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Quantidade"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblUnidade
        Me.LayoutControlItem15.CustomizationFormText = "Und"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(167, 40)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(51, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(51, 33)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(51, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Und"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblSubTotal
        Me.LayoutControlItem16.CustomizationFormText = "SubTotal"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(218, 40)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(113, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(66, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "SubTotal"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtDesconto
        Me.LayoutControlItem17.CustomizationFormText = "Desconto"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(284, 40)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Desconto"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtAcrescimo
        Me.LayoutControlItem18.CustomizationFormText = "Acréscimo"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(374, 40)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Acréscimo"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblTotal
        Me.LayoutControlItem19.CustomizationFormText = "Total"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(792, 40)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(192, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Total"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtValorFrete
        Me.LayoutControlItem23.CustomizationFormText = "Valor Frete"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(464, 40)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Valor Frete"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem23.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtValorSeguro
        Me.LayoutControlItem24.CustomizationFormText = "Valor Seguro"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(554, 40)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Valor Seguro"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtValorUnitario
        Me.LayoutControlItem13.CustomizationFormText = "Valor Unitário"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(91, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(91, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(91, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Valor Unitário"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.btnSalvaProdutoForm
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(748, 40)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtNumeroSerie
        Me.LayoutControlItem20.CustomizationFormText = "Nº Série"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(742, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Nº Série"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(335, 13)
        Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtObsProduto
        Me.LayoutControlItem22.CustomizationFormText = "Observação do Produto"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(846, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(144, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Observação do Produto"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.lblValorIpi
        Me.LayoutControlItem43.CustomizationFormText = "Valor Ipi"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(644, 40)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(104, 0)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(104, 33)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.Text = "Valor Ipi"
        Me.LayoutControlItem43.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.cmbGrupoFiscal
        Me.LayoutControlItem46.CustomizationFormText = "Grupo Fiscal"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(351, 0)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.Text = "Grupo Fiscal"
        Me.LayoutControlItem46.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(335, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lblCfop
        Me.LayoutControlItem21.CustomizationFormText = "Cfop"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(488, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(62, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(62, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(62, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Cfop"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(335, 13)
        '
        'lcipMVAST
        '
        Me.lcipMVAST.Control = Me.txtpMVAST
        Me.lcipMVAST.CustomizationFormText = "pMVAST"
        Me.lcipMVAST.Location = New System.Drawing.Point(550, 0)
        Me.lcipMVAST.MaxSize = New System.Drawing.Size(64, 0)
        Me.lcipMVAST.MinSize = New System.Drawing.Size(64, 40)
        Me.lcipMVAST.Name = "lcipMVAST"
        Me.lcipMVAST.Size = New System.Drawing.Size(64, 40)
        Me.lcipMVAST.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcipMVAST.Text = "IVA"
        Me.lcipMVAST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipMVAST.TextSize = New System.Drawing.Size(335, 13)
        Me.lcipMVAST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcipRedBCST
        '
        Me.lcipRedBCST.Control = Me.txtpRedBCST
        Me.lcipRedBCST.CustomizationFormText = "pRedBCST"
        Me.lcipRedBCST.Location = New System.Drawing.Point(614, 0)
        Me.lcipRedBCST.MaxSize = New System.Drawing.Size(64, 0)
        Me.lcipRedBCST.MinSize = New System.Drawing.Size(64, 40)
        Me.lcipRedBCST.Name = "lcipRedBCST"
        Me.lcipRedBCST.Size = New System.Drawing.Size(64, 40)
        Me.lcipRedBCST.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcipRedBCST.Text = "% Red St"
        Me.lcipRedBCST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipRedBCST.TextSize = New System.Drawing.Size(335, 13)
        Me.lcipRedBCST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcipICMSST
        '
        Me.lcipICMSST.Control = Me.txtpICMSST
        Me.lcipICMSST.CustomizationFormText = "pICMSST"
        Me.lcipICMSST.Location = New System.Drawing.Point(678, 0)
        Me.lcipICMSST.MaxSize = New System.Drawing.Size(64, 0)
        Me.lcipICMSST.MinSize = New System.Drawing.Size(64, 40)
        Me.lcipICMSST.Name = "lcipICMSST"
        Me.lcipICMSST.Size = New System.Drawing.Size(64, 40)
        Me.lcipICMSST.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcipICMSST.Text = "% Icms St"
        Me.lcipICMSST.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcipICMSST.TextSize = New System.Drawing.Size(335, 13)
        Me.lcipICMSST.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.CustomizationFormText = "Produtos"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 145)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.Aba_ProdutoLancamento
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(990, 259)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Aba_ProdutoLancamento, Me.Aba_Faturamento, Me.Aba_Transportadora, Me.Aba_Informacoes, Me.grupoReferenciado})
        Me.TabbedControlGroup1.Text = "Produtos"
        '
        'Aba_ProdutoLancamento
        '
        Me.Aba_ProdutoLancamento.CustomizationFormText = "Produtos"
        Me.Aba_ProdutoLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.lcyOcorrencia})
        Me.Aba_ProdutoLancamento.Location = New System.Drawing.Point(0, 0)
        Me.Aba_ProdutoLancamento.Name = "Aba_ProdutoLancamento"
        Me.Aba_ProdutoLancamento.Size = New System.Drawing.Size(984, 231)
        Me.Aba_ProdutoLancamento.Text = "Produtos"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlProduto
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
