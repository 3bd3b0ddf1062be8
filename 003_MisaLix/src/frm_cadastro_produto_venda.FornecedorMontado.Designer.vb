Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Me.btnComboGravarSubGrupoPrincipal.ToolTip = "Gravar item"
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Location = New System.Drawing.Point(499, 23)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl28.TabIndex = 22
        Me.LabelControl28.Text = "Qtd do combo"
        Me.txtComboQtd.EditValue = ""
        Me.txtComboQtd.Location = New System.Drawing.Point(499, 42)
        Me.txtComboQtd.MenuManager = Me.RibbonControl1
        Me.txtComboQtd.Name = "txtComboQtd"
        Me.txtComboQtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComboQtd.Properties.Appearance.Options.UseFont = True
        Me.txtComboQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtComboQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtComboQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComboQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtComboQtd.Size = New System.Drawing.Size(95, 20)
        Me.txtComboQtd.TabIndex = 23
        Me.cmbComboSubGrupoPrincipal.Location = New System.Drawing.Point(127, 42)
        Me.cmbComboSubGrupoPrincipal.MenuManager = Me.RibbonControl1
        Me.cmbComboSubGrupoPrincipal.Name = "cmbComboSubGrupoPrincipal"
        Me.cmbComboSubGrupoPrincipal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComboSubGrupoPrincipal.Properties.Appearance.Options.UseFont = True
        Me.cmbComboSubGrupoPrincipal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComboSubGrupoPrincipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComboSubGrupoPrincipal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComboSubGrupoPrincipal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbComboSubGrupoPrincipal.Size = New System.Drawing.Size(333, 20)
        Me.cmbComboSubGrupoPrincipal.TabIndex = 20
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Location = New System.Drawing.Point(127, 24)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(261, 13)
        Me.LabelControl27.TabIndex = 21
        Me.LabelControl27.Text = "Selecione o SubGrupo do Combo (F2-Consulta)"
        Me.chkCombo.Location = New System.Drawing.Point(5, 39)
        Me.chkCombo.MenuManager = Me.RibbonControl1
        Me.chkCombo.Name = "chkCombo"
        Me.chkCombo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCombo.Properties.Appearance.Options.UseFont = True
        Me.chkCombo.Properties.Caption = "Habilitar Combo"
        Me.chkCombo.Size = New System.Drawing.Size(116, 19)
        Me.chkCombo.TabIndex = 19
        Me.Aba_Montado.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Montado.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Montado.Controls.Add(Me.grdControlMontado)
        Me.Aba_Montado.Controls.Add(Me.GroupControl24)
        Me.Aba_Montado.Image = CType(resources.GetObject("Aba_Montado.Image"), System.Drawing.Image)
        Me.Aba_Montado.Name = "Aba_Montado"
        Me.Aba_Montado.Size = New System.Drawing.Size(640, 415)
        Me.Aba_Montado.Text = "Montado"
        Me.grdControlMontado.Location = New System.Drawing.Point(3, 104)
        Me.grdControlMontado.MainView = Me.grdViewMontado
        Me.grdControlMontado.MenuManager = Me.RibbonControl1
        Me.grdControlMontado.Name = "grdControlMontado"
        Me.grdControlMontado.Size = New System.Drawing.Size(634, 308)
        Me.grdControlMontado.TabIndex = 1
        Me.grdControlMontado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMontado})
        Me.grdViewMontado.GridControl = Me.grdControlMontado
        Me.grdViewMontado.Name = "grdViewMontado"
        Me.GroupControl24.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl24.AppearanceCaption.Options.UseFont = True
        Me.GroupControl24.Controls.Add(Me.chkMontado)
        Me.GroupControl24.Controls.Add(Me.LabelControl64)
        Me.GroupControl24.Controls.Add(Me.lblUnidadeMontado)
        Me.GroupControl24.Controls.Add(Me.LabelControl63)
        Me.GroupControl24.Controls.Add(Me.lblPrecoUnitarioMontado)
        Me.GroupControl24.Controls.Add(Me.lblDescricaoProdutoMontado)
        Me.GroupControl24.Controls.Add(Me.btnGravaMontado)
        Me.GroupControl24.Controls.Add(Me.btnLocalizaMontado)
        Me.GroupControl24.Controls.Add(Me.LabelControl54)
        Me.GroupControl24.Controls.Add(Me.txtCodigoProdutoMontado)
        Me.GroupControl24.Controls.Add(Me.LabelControl55)
        Me.GroupControl24.Controls.Add(Me.LabelControl58)
        Me.GroupControl24.Controls.Add(Me.txtQutMontado)
        Me.GroupControl24.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl24.Name = "GroupControl24"
        Me.GroupControl24.Size = New System.Drawing.Size(634, 95)
        Me.GroupControl24.TabIndex = 0
        Me.GroupControl24.Text = "Montagem de Produto Final"
        Me.chkMontado.Location = New System.Drawing.Point(6, 24)
        Me.chkMontado.MenuManager = Me.RibbonControl1
        Me.chkMontado.Name = "chkMontado"
        Me.chkMontado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMontado.Properties.Appearance.Options.UseFont = True
        Me.chkMontado.Properties.Caption = "Habilitar Montagem"
        Me.chkMontado.Size = New System.Drawing.Size(145, 19)
        Me.chkMontado.TabIndex = 23
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Location = New System.Drawing.Point(453, 49)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl64.TabIndex = 22
        Me.LabelControl64.Text = "Und"
        Me.lblUnidadeMontado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeMontado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUnidadeMontado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUnidadeMontado.Location = New System.Drawing.Point(453, 68)
        Me.lblUnidadeMontado.Name = "lblUnidadeMontado"
        Me.lblUnidadeMontado.Size = New System.Drawing.Size(48, 17)
        Me.lblUnidadeMontado.TabIndex = 21
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Location = New System.Drawing.Point(507, 49)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl63.TabIndex = 20
        Me.LabelControl63.Text = "Preço de Venda"
        Me.lblPrecoUnitarioMontado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoUnitarioMontado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPrecoUnitarioMontado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblPrecoUnitarioMontado.Location = New System.Drawing.Point(507, 68)
        Me.lblPrecoUnitarioMontado.Name = "lblPrecoUnitarioMontado"
        Me.lblPrecoUnitarioMontado.Size = New System.Drawing.Size(87, 17)
        Me.lblPrecoUnitarioMontado.TabIndex = 19
        Me.lblDescricaoProdutoMontado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProdutoMontado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescricaoProdutoMontado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoProdutoMontado.Location = New System.Drawing.Point(131, 68)
        Me.lblDescricaoProdutoMontado.Name = "lblDescricaoProdutoMontado"
        Me.lblDescricaoProdutoMontado.Size = New System.Drawing.Size(248, 17)
        Me.lblDescricaoProdutoMontado.TabIndex = 18
        Me.btnGravaMontado.Image = CType(resources.GetObject("btnGravaMontado.Image"), System.Drawing.Image)
        Me.btnGravaMontado.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaMontado.Location = New System.Drawing.Point(600, 62)
        Me.btnGravaMontado.Name = "btnGravaMontado"
        Me.btnGravaMontado.Size = New System.Drawing.Size(27, 23)
        Me.btnGravaMontado.TabIndex = 17
        Me.btnGravaMontado.TabStop = False
        Me.btnGravaMontado.ToolTip = "Seleciona os Grupo / Subgrupos Cadastrados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2 - no campo " &
    "Grupo Abre o Atalho)"
        Me.btnLocalizaMontado.Image = CType(resources.GetObject("btnLocalizaMontado.Image"), System.Drawing.Image)
        Me.btnLocalizaMontado.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLocalizaMontado.Location = New System.Drawing.Point(98, 62)
        Me.btnLocalizaMontado.Name = "btnLocalizaMontado"
        Me.btnLocalizaMontado.Size = New System.Drawing.Size(27, 23)
        Me.btnLocalizaMontado.TabIndex = 16
        Me.btnLocalizaMontado.TabStop = False
        Me.btnLocalizaMontado.ToolTip = "Seleciona os Grupo / Subgrupos Cadastrados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2 - no campo " &
    "Grupo Abre o Atalho)"
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Location = New System.Drawing.Point(7, 49)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl54.TabIndex = 13
        Me.LabelControl54.Text = "Código(F2)"
        Me.txtCodigoProdutoMontado.Location = New System.Drawing.Point(6, 65)
        Me.txtCodigoProdutoMontado.MenuManager = Me.RibbonControl1
        Me.txtCodigoProdutoMontado.Name = "txtCodigoProdutoMontado"
        Me.txtCodigoProdutoMontado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProdutoMontado.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProdutoMontado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProdutoMontado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProdutoMontado.Size = New System.Drawing.Size(86, 20)
        Me.txtCodigoProdutoMontado.TabIndex = 24
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Location = New System.Drawing.Point(131, 49)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl55.TabIndex = 14
        Me.LabelControl55.Text = "Descrição"
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Location = New System.Drawing.Point(385, 49)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl58.TabIndex = 15
        Me.LabelControl58.Text = "Qtd"
        Me.txtQutMontado.EditValue = ""
        Me.txtQutMontado.Location = New System.Drawing.Point(385, 65)
        Me.txtQutMontado.MenuManager = Me.RibbonControl1
        Me.txtQutMontado.Name = "txtQutMontado"
        Me.txtQutMontado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQutMontado.Properties.Appearance.Options.UseFont = True
        Me.txtQutMontado.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQutMontado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQutMontado.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQutMontado.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQutMontado.Size = New System.Drawing.Size(62, 20)
        Me.txtQutMontado.TabIndex = 25
        Me.Aba_Descricao.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Descricao.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Descricao.Controls.Add(Me.LayoutControl2)
        Me.Aba_Descricao.Image = CType(resources.GetObject("Aba_Descricao.Image"), System.Drawing.Image)
        Me.Aba_Descricao.Name = "Aba_Descricao"
        Me.Aba_Descricao.Size = New System.Drawing.Size(640, 415)
        Me.Aba_Descricao.Text = "Descrição"
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.txtDescricaoEcommerce)
        Me.LayoutControl2.Controls.Add(Me.txtObservacao)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(640, 415)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        Me.txtDescricaoEcommerce.Location = New System.Drawing.Point(2, 18)
        Me.txtDescricaoEcommerce.MenuManager = Me.RibbonControl1
        Me.txtDescricaoEcommerce.Name = "txtDescricaoEcommerce"
        Me.txtDescricaoEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEcommerce.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEcommerce.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEcommerce.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEcommerce.Properties.MaxLength = 99
        Me.txtDescricaoEcommerce.Size = New System.Drawing.Size(636, 20)
        Me.txtDescricaoEcommerce.StyleController = Me.LayoutControl2
        Me.txtDescricaoEcommerce.TabIndex = 4
        Me.txtObservacao.Location = New System.Drawing.Point(2, 58)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Properties.Appearance.Options.UseFont = True
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.MaxLength = 500
        Me.txtObservacao.Size = New System.Drawing.Size(636, 355)
        Me.txtObservacao.StyleController = Me.LayoutControl2
        Me.txtObservacao.TabIndex = 0
        Me.txtObservacao.UseOptimizedRendering = True
        Me.LayoutControlGroup3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.lycDescricaoEcommerce})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(640, 415)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        Me.LayoutControlItem4.Control = Me.txtObservacao
        Me.LayoutControlItem4.CustomizationFormText = "Descritivo do Produto"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(640, 375)
        Me.LayoutControlItem4.Text = "Descrição do Produto"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(166, 13)
        Me.lycDescricaoEcommerce.Control = Me.txtDescricaoEcommerce
        Me.lycDescricaoEcommerce.CustomizationFormText = "Descrição do Produto Ecommerce"
        Me.lycDescricaoEcommerce.Location = New System.Drawing.Point(0, 0)
        Me.lycDescricaoEcommerce.Name = "lycDescricaoEcommerce"
        Me.lycDescricaoEcommerce.Size = New System.Drawing.Size(640, 40)
        Me.lycDescricaoEcommerce.Text = "Nome do Produto Ecommerce"
        Me.lycDescricaoEcommerce.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycDescricaoEcommerce.TextSize = New System.Drawing.Size(166, 13)
        Me.xtpVinculacaoTabelaPreco.Controls.Add(Me.grupoTabelaEcommerce)
        Me.xtpVinculacaoTabelaPreco.Controls.Add(Me.GroupControl16)
        Me.xtpVinculacaoTabelaPreco.Controls.Add(Me.GroupControl15)
        Me.xtpVinculacaoTabelaPreco.Image = CType(resources.GetObject("xtpVinculacaoTabelaPreco.Image"), System.Drawing.Image)
        Me.xtpVinculacaoTabelaPreco.Name = "xtpVinculacaoTabelaPreco"
        Me.xtpVinculacaoTabelaPreco.Size = New System.Drawing.Size(640, 415)
        Me.xtpVinculacaoTabelaPreco.Text = "Vinculação e Tabela"
        Me.grupoTabelaEcommerce.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoTabelaEcommerce.AppearanceCaption.Options.UseFont = True
        Me.grupoTabelaEcommerce.Controls.Add(Me.lblPreviaEcommerce)
        Me.grupoTabelaEcommerce.Controls.Add(Me.LabelControl65)
        Me.grupoTabelaEcommerce.Controls.Add(Me.cmbTabelaEcommerce)
        Me.grupoTabelaEcommerce.Controls.Add(Me.LabelControl62)
        Me.grupoTabelaEcommerce.Location = New System.Drawing.Point(3, 225)
        Me.grupoTabelaEcommerce.Name = "grupoTabelaEcommerce"
        Me.grupoTabelaEcommerce.Size = New System.Drawing.Size(632, 74)
        Me.grupoTabelaEcommerce.TabIndex = 11
        Me.grupoTabelaEcommerce.Text = "Tabela de Preço Ecommerce"
        Me.lblPreviaEcommerce.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblPreviaEcommerce.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreviaEcommerce.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblPreviaEcommerce.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPreviaEcommerce.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPreviaEcommerce.Location = New System.Drawing.Point(270, 43)
        Me.lblPreviaEcommerce.Name = "lblPreviaEcommerce"
        Me.lblPreviaEcommerce.Size = New System.Drawing.Size(196, 20)
        Me.lblPreviaEcommerce.TabIndex = 37
        Me.lblPreviaEcommerce.Text = "0,00"
        Me.lblPreviaEcommerce.Visible = False
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Location = New System.Drawing.Point(270, 24)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl65.TabIndex = 36
        Me.LabelControl65.Text = "Prévia"
        Me.LabelControl65.Visible = False
        Me.cmbTabelaEcommerce.Location = New System.Drawing.Point(5, 43)
        Me.cmbTabelaEcommerce.MenuManager = Me.RibbonControl1
        Me.cmbTabelaEcommerce.Name = "cmbTabelaEcommerce"
        Me.cmbTabelaEcommerce.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTabelaEcommerce.Properties.Appearance.Options.UseFont = True
        Me.cmbTabelaEcommerce.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTabelaEcommerce.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTabelaEcommerce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTabelaEcommerce.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTabelaEcommerce.Size = New System.Drawing.Size(257, 20)
        Me.cmbTabelaEcommerce.TabIndex = 33
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl62.TabIndex = 34
        Me.LabelControl62.Text = "Selecione a Tabela de Preço"
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.btnGravaTabelaPreco)
        Me.GroupControl16.Controls.Add(Me.cmbTabelaPreco)
        Me.GroupControl16.Controls.Add(Me.LabelControl42)
        Me.GroupControl16.Controls.Add(Me.grdControlTabelaPreco)
        Me.GroupControl16.Location = New System.Drawing.Point(0, 305)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(635, 80)
        Me.GroupControl16.TabIndex = 10
        Me.GroupControl16.Text = "Tabela de Preço Pdv"
        Me.GroupControl16.Visible = False
        Me.btnGravaTabelaPreco.Image = CType(resources.GetObject("btnGravaTabelaPreco.Image"), System.Drawing.Image)
        Me.btnGravaTabelaPreco.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaTabelaPreco.Location = New System.Drawing.Point(268, 40)
        Me.btnGravaTabelaPreco.Name = "btnGravaTabelaPreco"
        Me.btnGravaTabelaPreco.Size = New System.Drawing.Size(27, 23)
        Me.btnGravaTabelaPreco.TabIndex = 35
        Me.btnGravaTabelaPreco.ToolTip = "Aciona Tabela de Preço"
        Me.cmbTabelaPreco.Location = New System.Drawing.Point(5, 43)
        Me.cmbTabelaPreco.MenuManager = Me.RibbonControl1
        Me.cmbTabelaPreco.Name = "cmbTabelaPreco"
        Me.cmbTabelaPreco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTabelaPreco.Properties.Appearance.Options.UseFont = True
        Me.cmbTabelaPreco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTabelaPreco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTabelaPreco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTabelaPreco.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTabelaPreco.Size = New System.Drawing.Size(257, 20)
        Me.cmbTabelaPreco.TabIndex = 33
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl42.TabIndex = 34
        Me.LabelControl42.Text = "Selecione a Tabela de Preço"
        Me.grdControlTabelaPreco.Location = New System.Drawing.Point(5, 73)
        Me.grdControlTabelaPreco.MainView = Me.grdViewTabelaPreco
        Me.grdControlTabelaPreco.MenuManager = Me.RibbonControl1
        Me.grdControlTabelaPreco.Name = "grdControlTabelaPreco"
        Me.grdControlTabelaPreco.Size = New System.Drawing.Size(290, 109)
        Me.grdControlTabelaPreco.TabIndex = 32
        Me.grdControlTabelaPreco.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTabelaPreco})
        Me.grdViewTabelaPreco.GridControl = Me.grdControlTabelaPreco
        Me.grdViewTabelaPreco.Name = "grdViewTabelaPreco"
        Me.GroupControl15.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl15.AppearanceCaption.Options.UseFont = True
        Me.GroupControl15.Controls.Add(Me.btnLimpaCamposReferenciaFornecedor)
        Me.GroupControl15.Controls.Add(Me.txtFatorFornecedor)
        Me.GroupControl15.Controls.Add(Me.LabelControl50)
        Me.GroupControl15.Controls.Add(Me.grdControlFornecedor)
        Me.GroupControl15.Controls.Add(Me.LabelControl41)
        Me.GroupControl15.Controls.Add(Me.txtRazaoSocial)
        Me.GroupControl15.Controls.Add(Me.btnGravarReferenciaFornecedor)
        Me.GroupControl15.Controls.Add(Me.LabelControl40)
        Me.GroupControl15.Controls.Add(Me.txtCodigoReferenciaFornecedor)
        Me.GroupControl15.Controls.Add(Me.btnProcuraFornecedor)
        Me.GroupControl15.Controls.Add(Me.LabelControl43)
        Me.GroupControl15.Controls.Add(Me.txtCnpjFornecedor)
        Me.GroupControl15.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl15.Name = "GroupControl15"
        Me.GroupControl15.Size = New System.Drawing.Size(632, 216)
        Me.GroupControl15.TabIndex = 9
        Me.GroupControl15.Text = "Vinculação de Fornecedor"
        Me.btnLimpaCamposReferenciaFornecedor.Image = CType(resources.GetObject("btnLimpaCamposReferenciaFornecedor.Image"), System.Drawing.Image)
        Me.btnLimpaCamposReferenciaFornecedor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLimpaCamposReferenciaFornecedor.Location = New System.Drawing.Point(600, 40)
        Me.btnLimpaCamposReferenciaFornecedor.Name = "btnLimpaCamposReferenciaFornecedor"
        Me.btnLimpaCamposReferenciaFornecedor.Size = New System.Drawing.Size(27, 23)
        Me.btnLimpaCamposReferenciaFornecedor.TabIndex = 40
        Me.btnLimpaCamposReferenciaFornecedor.ToolTip = "Limpa campos"
        Me.txtFatorFornecedor.EditValue = ""
        Me.txtFatorFornecedor.Location = New System.Drawing.Point(359, 43)
        Me.txtFatorFornecedor.MenuManager = Me.RibbonControl1
        Me.txtFatorFornecedor.Name = "txtFatorFornecedor"
        Me.txtFatorFornecedor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatorFornecedor.Properties.Appearance.Options.UseFont = True
        Me.txtFatorFornecedor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFatorFornecedor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFatorFornecedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFatorFornecedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFatorFornecedor.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtFatorFornecedor.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtFatorFornecedor.Size = New System.Drawing.Size(68, 20)
        Me.txtFatorFornecedor.TabIndex = 37
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Location = New System.Drawing.Point(359, 25)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl50.TabIndex = 39
        Me.LabelControl50.Text = "Fator"
        Me.grdControlFornecedor.Location = New System.Drawing.Point(3, 69)
        Me.grdControlFornecedor.MainView = Me.grdViewFornecedor
        Me.grdControlFornecedor.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedor.Name = "grdControlFornecedor"
        Me.grdControlFornecedor.Size = New System.Drawing.Size(624, 140)
        Me.grdControlFornecedor.TabIndex = 31
        Me.grdControlFornecedor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedor})
        Me.grdViewFornecedor.GridControl = Me.grdControlFornecedor
        Me.grdViewFornecedor.Name = "grdViewFornecedor"
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Location = New System.Drawing.Point(160, 25)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl41.TabIndex = 30
        Me.LabelControl41.Text = "Razão Social"
        Me.txtRazaoSocial.EditValue = ""
        Me.txtRazaoSocial.Location = New System.Drawing.Point(160, 43)
        Me.txtRazaoSocial.MenuManager = Me.RibbonControl1
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazaoSocial.Properties.Appearance.Options.UseFont = True
        Me.txtRazaoSocial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRazaoSocial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRazaoSocial.Properties.ReadOnly = True
        Me.txtRazaoSocial.Size = New System.Drawing.Size(193, 20)
        Me.txtRazaoSocial.TabIndex = 36
        Me.txtRazaoSocial.TabStop = False
        Me.btnGravarReferenciaFornecedor.Image = CType(resources.GetObject("btnGravarReferenciaFornecedor.Image"), System.Drawing.Image)
        Me.btnGravarReferenciaFornecedor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarReferenciaFornecedor.Location = New System.Drawing.Point(567, 40)
        Me.btnGravarReferenciaFornecedor.Name = "btnGravarReferenciaFornecedor"
        Me.btnGravarReferenciaFornecedor.Size = New System.Drawing.Size(27, 23)
        Me.btnGravarReferenciaFornecedor.TabIndex = 39
        Me.btnGravarReferenciaFornecedor.ToolTip = "Grava Fornecedor"
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Location = New System.Drawing.Point(433, 24)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl40.TabIndex = 27
        Me.LabelControl40.Text = "Código de Referência"
        Me.txtCodigoReferenciaFornecedor.EditValue = ""
        Me.txtCodigoReferenciaFornecedor.Location = New System.Drawing.Point(433, 43)
        Me.txtCodigoReferenciaFornecedor.MenuManager = Me.RibbonControl1
        Me.txtCodigoReferenciaFornecedor.Name = "txtCodigoReferenciaFornecedor"
        Me.txtCodigoReferenciaFornecedor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoReferenciaFornecedor.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoReferenciaFornecedor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoReferenciaFornecedor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoReferenciaFornecedor.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtCodigoReferenciaFornecedor.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtCodigoReferenciaFornecedor.Size = New System.Drawing.Size(128, 20)
        Me.txtCodigoReferenciaFornecedor.TabIndex = 38
        Me.btnProcuraFornecedor.Image = CType(resources.GetObject("btnProcuraFornecedor.Image"), System.Drawing.Image)
        Me.btnProcuraFornecedor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    End Sub

End Class
