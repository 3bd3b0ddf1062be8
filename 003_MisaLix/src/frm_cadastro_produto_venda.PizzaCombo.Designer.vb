Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        '
        'txtCodigoProdutoEcommerce
        '
        Me.txtCodigoProdutoEcommerce.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProdutoEcommerce.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProdutoEcommerce.Size = New Size(116, 20)
        Me.txtCodigoProdutoEcommerce.TabIndex = 0
        '
        'chkMontagem
        '
        Me.chkMontagem.Location = New Point(3, 28)
        Me.chkMontagem.MenuManager = Me.RibbonControl1
        Me.chkMontagem.Name = "chkMontagem"
        Me.chkMontagem.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkMontagem.Properties.Appearance.Options.UseFont = True
        Me.chkMontagem.Properties.AutoHeight = False
        Me.chkMontagem.Properties.Caption = "Complemento"
        Me.chkMontagem.Size = New Size(102, 20)
        Me.chkMontagem.TabIndex = 18
        '
        'btnMontagemGravar
        '
        Me.btnMontagemGravar.Image = CType(resources.GetObject("btnMontagemGravar.Image"), Image)
        Me.btnMontagemGravar.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMontagemGravar.Location = New Point(600, 25)
        Me.btnMontagemGravar.Name = "btnMontagemGravar"
        Me.btnMontagemGravar.Size = New Size(27, 23)
        Me.btnMontagemGravar.TabIndex = 17
        Me.btnMontagemGravar.ToolTip = "Gravar item"
        '
        'grdControlMontagem
        '
        Me.grdControlMontagem.Location = New Point(5, 55)
        Me.grdControlMontagem.MainView = Me.grdViewMontagem
        Me.grdControlMontagem.MenuManager = Me.RibbonControl1
        Me.grdControlMontagem.Name = "grdControlMontagem"
        Me.grdControlMontagem.Size = New Size(622, 157)
        Me.grdControlMontagem.TabIndex = 12
        Me.grdControlMontagem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewMontagem})
        '
        'grdViewMontagem
        '
        Me.grdViewMontagem.GridControl = Me.grdControlMontagem
        Me.grdViewMontagem.Name = "grdViewMontagem"
        '
        'cmbMontagemSubGrupo
        '
        Me.cmbMontagemSubGrupo.Location = New Point(253, 29)
        Me.cmbMontagemSubGrupo.MenuManager = Me.RibbonControl1
        Me.cmbMontagemSubGrupo.Name = "cmbMontagemSubGrupo"
        Me.cmbMontagemSubGrupo.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMontagemSubGrupo.Properties.Appearance.Options.UseFont = True
        Me.cmbMontagemSubGrupo.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMontagemSubGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMontagemSubGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMontagemSubGrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbMontagemSubGrupo.Size = New Size(341, 20)
        Me.cmbMontagemSubGrupo.TabIndex = 9
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Location = New Point(114, 31)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New Size(133, 13)
        Me.LabelControl29.TabIndex = 10
        Me.LabelControl29.Text = "SubGrupo (F2 Consulta)"
        '
        'xtpEspeciais
        '
        Me.xtpEspeciais.Controls.Add(Me.grupoPizzaMontagem)
        Me.xtpEspeciais.Controls.Add(Me.grupoPizzaMassa)
        Me.xtpEspeciais.Controls.Add(Me.grupoPizzaBorda)
        Me.xtpEspeciais.Controls.Add(Me.grupoPizzaAdicional)
        Me.xtpEspeciais.Controls.Add(Me.GroupControl9)
        Me.xtpEspeciais.Controls.Add(Me.GroupControl8)
        Me.xtpEspeciais.Controls.Add(Me.GroupControl7)
        Me.xtpEspeciais.Image = CType(resources.GetObject("xtpEspeciais.Image"), Image)
        Me.xtpEspeciais.Name = "xtpEspeciais"
        Me.xtpEspeciais.Size = New Size(640, 415)
        Me.xtpEspeciais.Text = "Especiais"
        '
        'grupoPizzaMontagem
        '
        Me.grupoPizzaMontagem.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grupoPizzaMontagem.AppearanceCaption.Options.UseFont = True
        Me.grupoPizzaMontagem.Controls.Add(Me.grdControlPizzaMontagem)
        Me.grupoPizzaMontagem.Controls.Add(Me.btnPizzaMontagem)
        Me.grupoPizzaMontagem.Controls.Add(Me.cboPizzaMontagem)
        Me.grupoPizzaMontagem.Controls.Add(Me.LabelControl71)
        Me.grupoPizzaMontagem.Location = New Point(3, 64)
        Me.grupoPizzaMontagem.Name = "grupoPizzaMontagem"
        Me.grupoPizzaMontagem.Size = New Size(158, 348)
        Me.grupoPizzaMontagem.TabIndex = 23
        Me.grupoPizzaMontagem.Text = "Montagem Pizza"
        Me.grupoPizzaMontagem.Visible = False
        '
        'grdControlPizzaMontagem
        '
        Me.grdControlPizzaMontagem.Location = New Point(5, 69)
        Me.grdControlPizzaMontagem.MainView = Me.grdViewPizzaMontagem
        Me.grdControlPizzaMontagem.MenuManager = Me.RibbonControl1
        Me.grdControlPizzaMontagem.Name = "grdControlPizzaMontagem"
        Me.grdControlPizzaMontagem.Size = New Size(148, 274)
        Me.grdControlPizzaMontagem.TabIndex = 21
        Me.grdControlPizzaMontagem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPizzaMontagem})
        '
        'grdViewPizzaMontagem
        '
        Me.grdViewPizzaMontagem.GridControl = Me.grdControlPizzaMontagem
        Me.grdViewPizzaMontagem.Name = "grdViewPizzaMontagem"
        '
        'btnPizzaMontagem
        '
        Me.btnPizzaMontagem.Image = CType(resources.GetObject("btnPizzaMontagem.Image"), Image)
        Me.btnPizzaMontagem.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPizzaMontagem.Location = New Point(126, 40)
        Me.btnPizzaMontagem.Name = "btnPizzaMontagem"
        Me.btnPizzaMontagem.Size = New Size(27, 23)
        Me.btnPizzaMontagem.TabIndex = 18
        Me.btnPizzaMontagem.ToolTip = "Gravar item"
        '
        'cboPizzaMontagem
        '
        Me.cboPizzaMontagem.Location = New Point(7, 43)
        Me.cboPizzaMontagem.MenuManager = Me.RibbonControl1
        Me.cboPizzaMontagem.Name = "cboPizzaMontagem"
        Me.cboPizzaMontagem.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cboPizzaMontagem.Properties.Appearance.Options.UseFont = True
        Me.cboPizzaMontagem.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPizzaMontagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPizzaMontagem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPizzaMontagem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPizzaMontagem.Size = New Size(113, 20)
        Me.cboPizzaMontagem.TabIndex = 11
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Location = New Point(7, 24)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New Size(55, 13)
        Me.LabelControl71.TabIndex = 12
        Me.LabelControl71.Text = "SubGrupo"
        '
        'grupoPizzaMassa
        '
        Me.grupoPizzaMassa.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grupoPizzaMassa.AppearanceCaption.Options.UseFont = True
        Me.grupoPizzaMassa.Controls.Add(Me.grdControlPizzaMassa)
        Me.grupoPizzaMassa.Controls.Add(Me.btnPizzaMassa)
        Me.grupoPizzaMassa.Controls.Add(Me.cboPizzaMassa)
        Me.grupoPizzaMassa.Controls.Add(Me.LabelControl70)
        Me.grupoPizzaMassa.Location = New Point(331, 64)
        Me.grupoPizzaMassa.Name = "grupoPizzaMassa"
        Me.grupoPizzaMassa.Size = New Size(158, 348)
        Me.grupoPizzaMassa.TabIndex = 22
        Me.grupoPizzaMassa.Text = "Massa"
        Me.grupoPizzaMassa.Visible = False
        '
        'grdControlPizzaMassa
        '
        Me.grdControlPizzaMassa.Location = New Point(5, 69)
        Me.grdControlPizzaMassa.MainView = Me.grdViewPizzaMassa
        Me.grdControlPizzaMassa.MenuManager = Me.RibbonControl1
        Me.grdControlPizzaMassa.Name = "grdControlPizzaMassa"
        Me.grdControlPizzaMassa.Size = New Size(148, 274)
        Me.grdControlPizzaMassa.TabIndex = 21
        Me.grdControlPizzaMassa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPizzaMassa})
        '
        'grdViewPizzaMassa
        '
        Me.grdViewPizzaMassa.GridControl = Me.grdControlPizzaMassa
        Me.grdViewPizzaMassa.Name = "grdViewPizzaMassa"
        '
        'btnPizzaMassa
        '
        Me.btnPizzaMassa.Image = CType(resources.GetObject("btnPizzaMassa.Image"), Image)
        Me.btnPizzaMassa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPizzaMassa.Location = New Point(126, 40)
        Me.btnPizzaMassa.Name = "btnPizzaMassa"
        Me.btnPizzaMassa.Size = New Size(27, 23)
        Me.btnPizzaMassa.TabIndex = 18
        Me.btnPizzaMassa.ToolTip = "Gravar item"
        '
        'cboPizzaMassa
        '
        Me.cboPizzaMassa.Location = New Point(7, 43)
        Me.cboPizzaMassa.MenuManager = Me.RibbonControl1
        Me.cboPizzaMassa.Name = "cboPizzaMassa"
        Me.cboPizzaMassa.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cboPizzaMassa.Properties.Appearance.Options.UseFont = True
        Me.cboPizzaMassa.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPizzaMassa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPizzaMassa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPizzaMassa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPizzaMassa.Size = New Size(113, 20)
        Me.cboPizzaMassa.TabIndex = 11
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Location = New Point(7, 24)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New Size(55, 13)
        Me.LabelControl70.TabIndex = 12
        Me.LabelControl70.Text = "SubGrupo"
        '
        'grupoPizzaBorda
        '
        Me.grupoPizzaBorda.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grupoPizzaBorda.AppearanceCaption.Options.UseFont = True
        Me.grupoPizzaBorda.Controls.Add(Me.grdControlPizzaBorda)
        Me.grupoPizzaBorda.Controls.Add(Me.btnPizzaBorda)
        Me.grupoPizzaBorda.Controls.Add(Me.cboPizzaBordas)
        Me.grupoPizzaBorda.Controls.Add(Me.LabelControl69)
        Me.grupoPizzaBorda.Location = New Point(167, 64)
        Me.grupoPizzaBorda.Name = "grupoPizzaBorda"
        Me.grupoPizzaBorda.Size = New Size(158, 348)
        Me.grupoPizzaBorda.TabIndex = 21
        Me.grupoPizzaBorda.Text = "Bordas"
        Me.grupoPizzaBorda.Visible = False
        '
        'grdControlPizzaBorda
        '
        Me.grdControlPizzaBorda.Location = New Point(5, 69)
        Me.grdControlPizzaBorda.MainView = Me.grdViewPizzaBorda
        Me.grdControlPizzaBorda.MenuManager = Me.RibbonControl1
        Me.grdControlPizzaBorda.Name = "grdControlPizzaBorda"
        Me.grdControlPizzaBorda.Size = New Size(147, 274)
        Me.grdControlPizzaBorda.TabIndex = 21
        Me.grdControlPizzaBorda.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPizzaBorda})
        '
        'grdViewPizzaBorda
        '
        Me.grdViewPizzaBorda.GridControl = Me.grdControlPizzaBorda
        Me.grdViewPizzaBorda.Name = "grdViewPizzaBorda"
        '
        'btnPizzaBorda
        '
        Me.btnPizzaBorda.Image = CType(resources.GetObject("btnPizzaBorda.Image"), Image)
        Me.btnPizzaBorda.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPizzaBorda.Location = New Point(125, 40)
        Me.btnPizzaBorda.Name = "btnPizzaBorda"
        Me.btnPizzaBorda.Size = New Size(27, 23)
        Me.btnPizzaBorda.TabIndex = 18
        Me.btnPizzaBorda.ToolTip = "Gravar item"
        '
        'cboPizzaBordas
        '
        Me.cboPizzaBordas.Location = New Point(7, 43)
        Me.cboPizzaBordas.MenuManager = Me.RibbonControl1
        Me.cboPizzaBordas.Name = "cboPizzaBordas"
        Me.cboPizzaBordas.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cboPizzaBordas.Properties.Appearance.Options.UseFont = True
        Me.cboPizzaBordas.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPizzaBordas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPizzaBordas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPizzaBordas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPizzaBordas.Size = New Size(112, 20)
        Me.cboPizzaBordas.TabIndex = 11
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Location = New Point(7, 24)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New Size(55, 13)
        Me.LabelControl69.TabIndex = 12
        Me.LabelControl69.Text = "SubGrupo"
        '
        'grupoPizzaAdicional
        '
        Me.grupoPizzaAdicional.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.grupoPizzaAdicional.AppearanceCaption.Options.UseFont = True
        Me.grupoPizzaAdicional.Controls.Add(Me.btnPizzaAdicionais)
        Me.grupoPizzaAdicional.Controls.Add(Me.cboPizzaAdicionais)
        Me.grupoPizzaAdicional.Controls.Add(Me.grdControlPizzaAdicionais)
        Me.grupoPizzaAdicional.Controls.Add(Me.LabelControl67)
        Me.grupoPizzaAdicional.Location = New Point(495, 64)
        Me.grupoPizzaAdicional.Name = "grupoPizzaAdicional"
        Me.grupoPizzaAdicional.Size = New Size(142, 348)
        Me.grupoPizzaAdicional.TabIndex = 9
        Me.grupoPizzaAdicional.Text = "Adicionais Pizza"
        Me.grupoPizzaAdicional.Visible = False
        '
        'btnPizzaAdicionais
        '
        Me.btnPizzaAdicionais.Image = CType(resources.GetObject("btnPizzaAdicionais.Image"), Image)
        Me.btnPizzaAdicionais.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPizzaAdicionais.Location = New Point(110, 40)
        Me.btnPizzaAdicionais.Name = "btnPizzaAdicionais"
        Me.btnPizzaAdicionais.Size = New Size(27, 23)
        Me.btnPizzaAdicionais.TabIndex = 18
        Me.btnPizzaAdicionais.ToolTip = "Gravar item"
        '
        'cboPizzaAdicionais
        '
        Me.cboPizzaAdicionais.Location = New Point(7, 43)
        Me.cboPizzaAdicionais.MenuManager = Me.RibbonControl1
        Me.cboPizzaAdicionais.Name = "cboPizzaAdicionais"
        Me.cboPizzaAdicionais.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cboPizzaAdicionais.Properties.Appearance.Options.UseFont = True
        Me.cboPizzaAdicionais.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPizzaAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPizzaAdicionais.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPizzaAdicionais.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboPizzaAdicionais.Size = New Size(97, 20)
        Me.cboPizzaAdicionais.TabIndex = 11
        '
        'grdControlPizzaAdicionais
        '
        Me.grdControlPizzaAdicionais.Location = New Point(7, 69)
        Me.grdControlPizzaAdicionais.MainView = Me.grdViewPizzaAdicionais
        Me.grdControlPizzaAdicionais.MenuManager = Me.RibbonControl1
        Me.grdControlPizzaAdicionais.Name = "grdControlPizzaAdicionais"
        Me.grdControlPizzaAdicionais.Size = New Size(135, 274)
        Me.grdControlPizzaAdicionais.TabIndex = 20
        Me.grdControlPizzaAdicionais.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPizzaAdicionais})
        '
        'grdViewPizzaAdicionais
        '
        Me.grdViewPizzaAdicionais.GridControl = Me.grdControlPizzaAdicionais
        Me.grdViewPizzaAdicionais.Name = "grdViewPizzaAdicionais"
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Location = New Point(7, 24)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New Size(55, 13)
        Me.LabelControl67.TabIndex = 12
        Me.LabelControl67.Text = "SubGrupo"
        '
        'GroupControl9
        '
        Me.GroupControl9.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.Controls.Add(Me.chkGrossa)
        Me.GroupControl9.Controls.Add(Me.chkMedia)
        Me.GroupControl9.Controls.Add(Me.chkFina)
        Me.GroupControl9.Location = New Point(319, 3)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New Size(196, 55)
        Me.GroupControl9.TabIndex = 8
        Me.GroupControl9.Text = "Opção de Massa"
        '
        'chkGrossa
        '
        Me.chkGrossa.Location = New Point(126, 24)
        Me.chkGrossa.MenuManager = Me.RibbonControl1
        Me.chkGrossa.Name = "chkGrossa"
        Me.chkGrossa.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrossa.Properties.Appearance.Options.UseFont = True
        Me.chkGrossa.Properties.Caption = "Grossa"
        Me.chkGrossa.Size = New Size(69, 19)
        Me.chkGrossa.TabIndex = 21
        '
        'chkMedia
        '
        Me.chkMedia.Location = New Point(57, 24)
        Me.chkMedia.MenuManager = Me.RibbonControl1
        Me.chkMedia.Name = "chkMedia"
        Me.chkMedia.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkMedia.Properties.Appearance.Options.UseFont = True
        Me.chkMedia.Properties.Caption = "Média"
        Me.chkMedia.Size = New Size(63, 19)
        Me.chkMedia.TabIndex = 20
        '
        'chkFina
        '
        Me.chkFina.Location = New Point(5, 24)
        Me.chkFina.MenuManager = Me.RibbonControl1
        Me.chkFina.Name = "chkFina"
        Me.chkFina.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkFina.Properties.Appearance.Options.UseFont = True
        Me.chkFina.Properties.Caption = "Fina"
        Me.chkFina.Size = New Size(46, 19)
        Me.chkFina.TabIndex = 19
        '
        'GroupControl8
        '
        Me.GroupControl8.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.chkPizzaQuarto)
        Me.GroupControl8.Controls.Add(Me.chkPizzaTerco)
        Me.GroupControl8.Controls.Add(Me.chkPizzaMeio)
        Me.GroupControl8.Location = New Point(148, 3)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New Size(165, 55)
        Me.GroupControl8.TabIndex = 7
        Me.GroupControl8.Text = "Opção de Tamanho"
        '
        'chkPizzaQuarto
        '
        Me.chkPizzaQuarto.Location = New Point(106, 24)
        Me.chkPizzaQuarto.MenuManager = Me.RibbonControl1
        Me.chkPizzaQuarto.Name = "chkPizzaQuarto"
        Me.chkPizzaQuarto.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPizzaQuarto.Properties.Appearance.Options.UseFont = True
        Me.chkPizzaQuarto.Properties.Caption = "1/4"
        Me.chkPizzaQuarto.Size = New Size(50, 19)
        Me.chkPizzaQuarto.TabIndex = 21
        '
        'chkPizzaTerco
        '
        Me.chkPizzaTerco.Location = New Point(57, 24)
        Me.chkPizzaTerco.MenuManager = Me.RibbonControl1
        Me.chkPizzaTerco.Name = "chkPizzaTerco"
        Me.chkPizzaTerco.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPizzaTerco.Properties.Appearance.Options.UseFont = True
        Me.chkPizzaTerco.Properties.Caption = "1/3"
        Me.chkPizzaTerco.Size = New Size(43, 19)
        Me.chkPizzaTerco.TabIndex = 20
        '
        'chkPizzaMeio
        '
        Me.chkPizzaMeio.Location = New Point(5, 24)
        Me.chkPizzaMeio.MenuManager = Me.RibbonControl1
        Me.chkPizzaMeio.Name = "chkPizzaMeio"
        Me.chkPizzaMeio.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPizzaMeio.Properties.Appearance.Options.UseFont = True
        Me.chkPizzaMeio.Properties.Caption = "1/2"
        Me.chkPizzaMeio.Size = New Size(46, 19)
        Me.chkPizzaMeio.TabIndex = 19
        '
        'GroupControl7
        '
        Me.GroupControl7.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.chkBorda)
        Me.GroupControl7.Controls.Add(Me.chkPizza)
        Me.GroupControl7.Location = New Point(3, 3)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New Size(139, 55)
        Me.GroupControl7.TabIndex = 6
        Me.GroupControl7.Text = "Tipo Item"
        '
        'chkBorda
        '
        Me.chkBorda.Location = New Point(71, 24)
        Me.chkBorda.MenuManager = Me.RibbonControl1
        Me.chkBorda.Name = "chkBorda"
        Me.chkBorda.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkBorda.Properties.Appearance.Options.UseFont = True
        Me.chkBorda.Properties.Caption = "Borda"
        Me.chkBorda.Size = New Size(60, 19)
        Me.chkBorda.TabIndex = 20
        '
        'chkPizza
        '
        Me.chkPizza.Location = New Point(5, 24)
        Me.chkPizza.MenuManager = Me.RibbonControl1
        Me.chkPizza.Name = "chkPizza"
        Me.chkPizza.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.chkPizza.Properties.Appearance.Options.UseFont = True
        Me.chkPizza.Properties.Caption = "Pizza"
        Me.chkPizza.Size = New Size(60, 19)
        Me.chkPizza.TabIndex = 19
        '
        'xtpCombo
        '
        Me.xtpCombo.Controls.Add(Me.grdControlComboSubGrupoOpcional)
        Me.xtpCombo.Controls.Add(Me.GroupControl11)
        Me.xtpCombo.Controls.Add(Me.grdControlComboSubGrupoPrincipal)
        Me.xtpCombo.Controls.Add(Me.GroupControl10)
        Me.xtpCombo.Image = CType(resources.GetObject("xtpCombo.Image"), Image)
        Me.xtpCombo.Name = "xtpCombo"
        Me.xtpCombo.Size = New Size(640, 415)
        Me.xtpCombo.Text = "Combo"
        '
        'grdControlComboSubGrupoOpcional
        '
        Me.grdControlComboSubGrupoOpcional.Location = New Point(3, 298)
        Me.grdControlComboSubGrupoOpcional.MainView = Me.grdViewComboSubgrupoOpcional
        Me.grdControlComboSubGrupoOpcional.MenuManager = Me.RibbonControl1
        Me.grdControlComboSubGrupoOpcional.Name = "grdControlComboSubGrupoOpcional"
        Me.grdControlComboSubGrupoOpcional.Size = New Size(632, 114)
        Me.grdControlComboSubGrupoOpcional.TabIndex = 10
        Me.grdControlComboSubGrupoOpcional.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComboSubgrupoOpcional})
        '
        'grdViewComboSubgrupoOpcional
        '
        Me.grdViewComboSubgrupoOpcional.GridControl = Me.grdControlComboSubGrupoOpcional
        Me.grdViewComboSubgrupoOpcional.Name = "grdViewComboSubgrupoOpcional"
        '
        'GroupControl11
        '
        Me.GroupControl11.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl11.AppearanceCaption.Options.UseFont = True
        Me.GroupControl11.Controls.Add(Me.btnConsultaSubGrupoComboOpcional)
        Me.GroupControl11.Controls.Add(Me.btnComboGravarSubGrupoOpcional)
        Me.GroupControl11.Controls.Add(Me.LabelControl30)
        Me.GroupControl11.Controls.Add(Me.txtSubGrupoPrincipal)
        Me.GroupControl11.Controls.Add(Me.cmbComboSubGrupoOpcional)
        Me.GroupControl11.Controls.Add(Me.LabelControl31)
        Me.GroupControl11.Location = New Point(3, 222)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New Size(632, 70)
        Me.GroupControl11.TabIndex = 9
        Me.GroupControl11.Text = "Opcionais"
        '
        'btnConsultaSubGrupoComboOpcional
        '
        Me.btnConsultaSubGrupoComboOpcional.Image = CType(resources.GetObject("btnConsultaSubGrupoComboOpcional.Image"), Image)
        Me.btnConsultaSubGrupoComboOpcional.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaSubGrupoComboOpcional.Location = New Point(600, 39)
        Me.btnConsultaSubGrupoComboOpcional.Name = "btnConsultaSubGrupoComboOpcional"
        Me.btnConsultaSubGrupoComboOpcional.Size = New Size(27, 23)
        Me.btnConsultaSubGrupoComboOpcional.TabIndex = 26
        Me.btnConsultaSubGrupoComboOpcional.ToolTip = "F2-Abre Consulta "
        '
        'btnComboGravarSubGrupoOpcional
        '
        Me.btnComboGravarSubGrupoOpcional.Image = CType(resources.GetObject("btnComboGravarSubGrupoOpcional.Image"), Image)
        Me.btnComboGravarSubGrupoOpcional.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnComboGravarSubGrupoOpcional.Location = New Point(567, 39)
        Me.btnComboGravarSubGrupoOpcional.Name = "btnComboGravarSubGrupoOpcional"
        Me.btnComboGravarSubGrupoOpcional.Size = New Size(27, 23)
        Me.btnComboGravarSubGrupoOpcional.TabIndex = 24
        Me.btnComboGravarSubGrupoOpcional.ToolTip = "Gravar item"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Location = New Point(8, 24)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New Size(98, 13)
        Me.LabelControl30.TabIndex = 22
        Me.LabelControl30.Text = "SubGrupo Master"
        '
        'txtSubGrupoPrincipal
        '
        Me.txtSubGrupoPrincipal.EditValue = ""
        Me.txtSubGrupoPrincipal.Location = New Point(8, 42)
        Me.txtSubGrupoPrincipal.MenuManager = Me.RibbonControl1
        Me.txtSubGrupoPrincipal.Name = "txtSubGrupoPrincipal"
        Me.txtSubGrupoPrincipal.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGrupoPrincipal.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupoPrincipal.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubGrupoPrincipal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubGrupoPrincipal.Properties.AppearanceReadOnly.BackColor = Color.White
        Me.txtSubGrupoPrincipal.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtSubGrupoPrincipal.Properties.ReadOnly = True
        Me.txtSubGrupoPrincipal.Size = New Size(181, 20)
        Me.txtSubGrupoPrincipal.TabIndex = 23
        '
        'cmbComboSubGrupoOpcional
        '
        Me.cmbComboSubGrupoOpcional.Location = New Point(195, 42)
        Me.cmbComboSubGrupoOpcional.MenuManager = Me.RibbonControl1
        Me.cmbComboSubGrupoOpcional.Name = "cmbComboSubGrupoOpcional"
        Me.cmbComboSubGrupoOpcional.Properties.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComboSubGrupoOpcional.Properties.Appearance.Options.UseFont = True
        Me.cmbComboSubGrupoOpcional.Properties.AppearanceFocused.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbComboSubGrupoOpcional.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbComboSubGrupoOpcional.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbComboSubGrupoOpcional.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbComboSubGrupoOpcional.Size = New Size(366, 20)
        Me.cmbComboSubGrupoOpcional.TabIndex = 20
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Location = New Point(195, 24)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New Size(173, 13)
        Me.LabelControl31.TabIndex = 21
        Me.LabelControl31.Text = "Selecione o SubGrupo Opcional"
        '
        'grdControlComboSubGrupoPrincipal
        '
        Me.grdControlComboSubGrupoPrincipal.Location = New Point(3, 78)
        Me.grdControlComboSubGrupoPrincipal.MainView = Me.grdViewComboSubGrupoPrincipal
        Me.grdControlComboSubGrupoPrincipal.MenuManager = Me.RibbonControl1
        Me.grdControlComboSubGrupoPrincipal.Name = "grdControlComboSubGrupoPrincipal"
        Me.grdControlComboSubGrupoPrincipal.Size = New Size(632, 138)
        Me.grdControlComboSubGrupoPrincipal.TabIndex = 8
        Me.grdControlComboSubGrupoPrincipal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComboSubGrupoPrincipal})
        '
        'grdViewComboSubGrupoPrincipal
        '
        Me.grdViewComboSubGrupoPrincipal.GridControl = Me.grdControlComboSubGrupoPrincipal
        Me.grdViewComboSubGrupoPrincipal.Name = "grdViewComboSubGrupoPrincipal"
        '
        'GroupControl10
        '
        Me.GroupControl10.AppearanceCaption.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl10.AppearanceCaption.Options.UseFont = True
        Me.GroupControl10.Controls.Add(Me.btnConsultaSubGrupoPrincipal)
        Me.GroupControl10.Controls.Add(Me.btnComboGravarSubGrupoPrincipal)
        Me.GroupControl10.Controls.Add(Me.LabelControl28)
        Me.GroupControl10.Controls.Add(Me.txtComboQtd)
        Me.GroupControl10.Controls.Add(Me.cmbComboSubGrupoPrincipal)
        Me.GroupControl10.Controls.Add(Me.LabelControl27)
        Me.GroupControl10.Controls.Add(Me.chkCombo)
        Me.GroupControl10.Location = New Point(3, 3)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Size = New Size(632, 69)
        Me.GroupControl10.TabIndex = 7
        Me.GroupControl10.Text = "Montagem do Combo"
        '
        'btnConsultaSubGrupoPrincipal
        '
        Me.btnConsultaSubGrupoPrincipal.Image = CType(resources.GetObject("btnConsultaSubGrupoPrincipal.Image"), Image)
        Me.btnConsultaSubGrupoPrincipal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaSubGrupoPrincipal.Location = New Point(466, 39)
        Me.btnConsultaSubGrupoPrincipal.Name = "btnConsultaSubGrupoPrincipal"
        Me.btnConsultaSubGrupoPrincipal.Size = New Size(27, 23)
        Me.btnConsultaSubGrupoPrincipal.TabIndex = 25
        Me.btnConsultaSubGrupoPrincipal.ToolTip = "F2-Abre Consulta "
        '
        'btnComboGravarSubGrupoPrincipal
        '
        Me.btnComboGravarSubGrupoPrincipal.Image = CType(resources.GetObject("btnComboGravarSubGrupoPrincipal.Image"), Image)
        Me.btnComboGravarSubGrupoPrincipal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnComboGravarSubGrupoPrincipal.Location = New Point(600, 39)
        Me.btnComboGravarSubGrupoPrincipal.Name = "btnComboGravarSubGrupoPrincipal"
        Me.btnComboGravarSubGrupoPrincipal.Size = New Size(27, 23)
        Me.btnComboGravarSubGrupoPrincipal.TabIndex = 24
    End Sub

End Class
