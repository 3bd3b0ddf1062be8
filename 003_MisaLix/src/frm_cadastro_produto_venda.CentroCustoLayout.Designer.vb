Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto_venda))
        Me.txtIpiClasse.TabIndex = 6
        Me.xtpCentroCusto.Controls.Add(Me.GroupControl13)
        Me.xtpCentroCusto.Controls.Add(Me.GroupControl12)
        Me.xtpCentroCusto.Image = CType(resources.GetObject("xtpCentroCusto.Image"), System.Drawing.Image)
        Me.xtpCentroCusto.Name = "xtpCentroCusto"
        Me.xtpCentroCusto.Size = New System.Drawing.Size(640, 415)
        Me.xtpCentroCusto.Text = "Centro de Custo"
        '
        'GroupControl13
        '
        Me.GroupControl13.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl13.AppearanceCaption.Options.UseFont = True
        Me.GroupControl13.Controls.Add(Me.btnLimpaCamposCentroCustoDespesas)
        Me.GroupControl13.Controls.Add(Me.LabelControl36)
        Me.GroupControl13.Controls.Add(Me.LabelControl37)
        Me.GroupControl13.Controls.Add(Me.LabelControl38)
        Me.GroupControl13.Controls.Add(Me.txtDespesasPlano4)
        Me.GroupControl13.Controls.Add(Me.txtDespesasPlano3)
        Me.GroupControl13.Controls.Add(Me.txtDespesasPlano2)
        Me.GroupControl13.Controls.Add(Me.btnConsultaPlanoContaDespesas)
        Me.GroupControl13.Controls.Add(Me.LabelControl39)
        Me.GroupControl13.Controls.Add(Me.txtDespesasPlano1)
        Me.GroupControl13.Location = New System.Drawing.Point(3, 82)
        Me.GroupControl13.Name = "GroupControl13"
        Me.GroupControl13.Size = New System.Drawing.Size(632, 330)
        Me.GroupControl13.TabIndex = 9
        Me.GroupControl13.Text = "Centro de Custo Despesas"
        '
        'btnLimpaCamposCentroCustoDespesas
        '
        Me.btnLimpaCamposCentroCustoDespesas.Image = CType(resources.GetObject("btnLimpaCamposCentroCustoDespesas.Image"), System.Drawing.Image)
        Me.btnLimpaCamposCentroCustoDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLimpaCamposCentroCustoDespesas.Location = New System.Drawing.Point(205, 40)
        Me.btnLimpaCamposCentroCustoDespesas.Name = "btnLimpaCamposCentroCustoDespesas"
        Me.btnLimpaCamposCentroCustoDespesas.Size = New System.Drawing.Size(27, 23)
        Me.btnLimpaCamposCentroCustoDespesas.TabIndex = 34
        Me.btnLimpaCamposCentroCustoDespesas.TabStop = False
        Me.btnLimpaCamposCentroCustoDespesas.ToolTip = "Limpa campos"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Location = New System.Drawing.Point(507, 24)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl36.TabIndex = 30
        Me.LabelControl36.Text = "Plano4"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Location = New System.Drawing.Point(384, 24)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl37.TabIndex = 29
        Me.LabelControl37.Text = "Plano3"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Location = New System.Drawing.Point(238, 24)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl38.TabIndex = 28
        Me.LabelControl38.Text = "Plano2"
        '
        'txtDespesasPlano4
        '
        Me.txtDespesasPlano4.EditValue = ""
        Me.txtDespesasPlano4.Location = New System.Drawing.Point(507, 43)
        Me.txtDespesasPlano4.MenuManager = Me.RibbonControl1
        Me.txtDespesasPlano4.Name = "txtDespesasPlano4"
        Me.txtDespesasPlano4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDespesasPlano4.Properties.Appearance.Options.UseFont = True
        Me.txtDespesasPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDespesasPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDespesasPlano4.Properties.ReadOnly = True
        Me.txtDespesasPlano4.Size = New System.Drawing.Size(120, 20)
        Me.txtDespesasPlano4.TabIndex = 33
        Me.txtDespesasPlano4.TabStop = False
        '
        'txtDespesasPlano3
        '
        Me.txtDespesasPlano3.EditValue = ""
        Me.txtDespesasPlano3.Location = New System.Drawing.Point(384, 43)
        Me.txtDespesasPlano3.MenuManager = Me.RibbonControl1
        Me.txtDespesasPlano3.Name = "txtDespesasPlano3"
        Me.txtDespesasPlano3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDespesasPlano3.Properties.Appearance.Options.UseFont = True
        Me.txtDespesasPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDespesasPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDespesasPlano3.Properties.ReadOnly = True
        Me.txtDespesasPlano3.Size = New System.Drawing.Size(117, 20)
        Me.txtDespesasPlano3.TabIndex = 32
        Me.txtDespesasPlano3.TabStop = False
        '
        'txtDespesasPlano2
        '
        Me.txtDespesasPlano2.EditValue = ""
        Me.txtDespesasPlano2.Location = New System.Drawing.Point(238, 43)
        Me.txtDespesasPlano2.MenuManager = Me.RibbonControl1
        Me.txtDespesasPlano2.Name = "txtDespesasPlano2"
        Me.txtDespesasPlano2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDespesasPlano2.Properties.Appearance.Options.UseFont = True
        Me.txtDespesasPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDespesasPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDespesasPlano2.Properties.ReadOnly = True
        Me.txtDespesasPlano2.Size = New System.Drawing.Size(140, 20)
        Me.txtDespesasPlano2.TabIndex = 31
        Me.txtDespesasPlano2.TabStop = False
        '
        'btnConsultaPlanoContaDespesas
        '
        Me.btnConsultaPlanoContaDespesas.Image = CType(resources.GetObject("btnConsultaPlanoContaDespesas.Image"), System.Drawing.Image)
        Me.btnConsultaPlanoContaDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaPlanoContaDespesas.Location = New System.Drawing.Point(172, 40)
        Me.btnConsultaPlanoContaDespesas.Name = "btnConsultaPlanoContaDespesas"
        Me.btnConsultaPlanoContaDespesas.Size = New System.Drawing.Size(27, 23)
        Me.btnConsultaPlanoContaDespesas.TabIndex = 30
        Me.btnConsultaPlanoContaDespesas.TabStop = False
        Me.btnConsultaPlanoContaDespesas.ToolTip = "F2-Abre Consulta "
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl39.TabIndex = 22
        Me.LabelControl39.Text = "Plano1"
        '
        'txtDespesasPlano1
        '
        Me.txtDespesasPlano1.EditValue = ""
        Me.txtDespesasPlano1.Location = New System.Drawing.Point(5, 43)
        Me.txtDespesasPlano1.MenuManager = Me.RibbonControl1
        Me.txtDespesasPlano1.Name = "txtDespesasPlano1"
        Me.txtDespesasPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDespesasPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtDespesasPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDespesasPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDespesasPlano1.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtDespesasPlano1.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtDespesasPlano1.Properties.ReadOnly = True
        Me.txtDespesasPlano1.Size = New System.Drawing.Size(161, 20)
        Me.txtDespesasPlano1.TabIndex = 29
        '
        'GroupControl12
        '
        Me.GroupControl12.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl12.AppearanceCaption.Options.UseFont = True
        Me.GroupControl12.Controls.Add(Me.btnLimpaCamposCentroCusto)
        Me.GroupControl12.Controls.Add(Me.LabelControl35)
        Me.GroupControl12.Controls.Add(Me.LabelControl34)
        Me.GroupControl12.Controls.Add(Me.LabelControl33)
        Me.GroupControl12.Controls.Add(Me.txtReceitaPlano4)
        Me.GroupControl12.Controls.Add(Me.txtReceitaPlano3)
        Me.GroupControl12.Controls.Add(Me.txtReceitaPlano2)
        Me.GroupControl12.Controls.Add(Me.btnConsultaPlanoContaReceita)
        Me.GroupControl12.Controls.Add(Me.LabelControl32)
        Me.GroupControl12.Controls.Add(Me.txtReceitaPlano1)
        Me.GroupControl12.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(632, 73)
        Me.GroupControl12.TabIndex = 8
        Me.GroupControl12.Text = "Centro de Custo Receitas"
        '
        'btnLimpaCamposCentroCusto
        '
        Me.btnLimpaCamposCentroCusto.Image = CType(resources.GetObject("btnLimpaCamposCentroCusto.Image"), System.Drawing.Image)
        Me.btnLimpaCamposCentroCusto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLimpaCamposCentroCusto.Location = New System.Drawing.Point(205, 40)
        Me.btnLimpaCamposCentroCusto.Name = "btnLimpaCamposCentroCusto"
        Me.btnLimpaCamposCentroCusto.Size = New System.Drawing.Size(27, 23)
        Me.btnLimpaCamposCentroCusto.TabIndex = 25
        Me.btnLimpaCamposCentroCusto.TabStop = False
        Me.btnLimpaCamposCentroCusto.ToolTip = "Limpa campos"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Location = New System.Drawing.Point(507, 24)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl35.TabIndex = 30
        Me.LabelControl35.Text = "Plano4"
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Location = New System.Drawing.Point(384, 24)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl34.TabIndex = 29
        Me.LabelControl34.Text = "Plano3"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Location = New System.Drawing.Point(238, 25)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl33.TabIndex = 28
        Me.LabelControl33.Text = "Plano2"
        '
        'txtReceitaPlano4
        '
        Me.txtReceitaPlano4.EditValue = ""
        Me.txtReceitaPlano4.Location = New System.Drawing.Point(507, 43)
        Me.txtReceitaPlano4.MenuManager = Me.RibbonControl1
        Me.txtReceitaPlano4.Name = "txtReceitaPlano4"
        Me.txtReceitaPlano4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceitaPlano4.Properties.Appearance.Options.UseFont = True
        Me.txtReceitaPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReceitaPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReceitaPlano4.Properties.ReadOnly = True
        Me.txtReceitaPlano4.Size = New System.Drawing.Size(120, 20)
        Me.txtReceitaPlano4.TabIndex = 28
        Me.txtReceitaPlano4.TabStop = False
        '
        'txtReceitaPlano3
        '
        Me.txtReceitaPlano3.EditValue = ""
        Me.txtReceitaPlano3.Location = New System.Drawing.Point(384, 43)
        Me.txtReceitaPlano3.MenuManager = Me.RibbonControl1
        Me.txtReceitaPlano3.Name = "txtReceitaPlano3"
        Me.txtReceitaPlano3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceitaPlano3.Properties.Appearance.Options.UseFont = True
        Me.txtReceitaPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReceitaPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReceitaPlano3.Properties.ReadOnly = True
        Me.txtReceitaPlano3.Size = New System.Drawing.Size(117, 20)
        Me.txtReceitaPlano3.TabIndex = 27
        Me.txtReceitaPlano3.TabStop = False
        '
        'txtReceitaPlano2
        '
        Me.txtReceitaPlano2.EditValue = ""
        Me.txtReceitaPlano2.Location = New System.Drawing.Point(238, 43)
        Me.txtReceitaPlano2.MenuManager = Me.RibbonControl1
        Me.txtReceitaPlano2.Name = "txtReceitaPlano2"
        Me.txtReceitaPlano2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceitaPlano2.Properties.Appearance.Options.UseFont = True
        Me.txtReceitaPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReceitaPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReceitaPlano2.Properties.ReadOnly = True
        Me.txtReceitaPlano2.Size = New System.Drawing.Size(140, 20)
        Me.txtReceitaPlano2.TabIndex = 26
        Me.txtReceitaPlano2.TabStop = False
        '
        'btnConsultaPlanoContaReceita
        '
        Me.btnConsultaPlanoContaReceita.Image = CType(resources.GetObject("btnConsultaPlanoContaReceita.Image"), System.Drawing.Image)
        Me.btnConsultaPlanoContaReceita.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaPlanoContaReceita.Location = New System.Drawing.Point(172, 40)
        Me.btnConsultaPlanoContaReceita.Name = "btnConsultaPlanoContaReceita"
        Me.btnConsultaPlanoContaReceita.Size = New System.Drawing.Size(27, 23)
        Me.btnConsultaPlanoContaReceita.TabIndex = 24
        Me.btnConsultaPlanoContaReceita.TabStop = False
        Me.btnConsultaPlanoContaReceita.ToolTip = "F2-Abre Consulta "
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Location = New System.Drawing.Point(8, 24)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl32.TabIndex = 22
        Me.LabelControl32.Text = "Plano1"
        '
        'txtReceitaPlano1
        '
        Me.txtReceitaPlano1.EditValue = ""
        Me.txtReceitaPlano1.Location = New System.Drawing.Point(5, 43)
        Me.txtReceitaPlano1.MenuManager = Me.RibbonControl1
        Me.txtReceitaPlano1.Name = "txtReceitaPlano1"
        Me.txtReceitaPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceitaPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtReceitaPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtReceitaPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtReceitaPlano1.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtReceitaPlano1.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtReceitaPlano1.Properties.ReadOnly = True
        Me.txtReceitaPlano1.Size = New System.Drawing.Size(161, 20)
        Me.txtReceitaPlano1.TabIndex = 23
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(652, 68)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(354, 405)
        Me.grdControlProdutos.TabIndex = 13
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'btnProcuraProduto
        '
        Me.btnProcuraProduto.Image = CType(resources.GetObject("btnProcuraProduto.Image"), System.Drawing.Image)
        Me.btnProcuraProduto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraProduto.Location = New System.Drawing.Point(963, 24)
        Me.btnProcuraProduto.Name = "btnProcuraProduto"
        Me.btnProcuraProduto.Size = New System.Drawing.Size(40, 37)
        Me.btnProcuraProduto.StyleController = Me.LayoutControl1
        Me.btnProcuraProduto.TabIndex = 36
        Me.btnProcuraProduto.TabStop = False
        Me.btnProcuraProduto.ToolTip = "Realiza a pesquisa de produto"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnProcuraProduto)
        Me.LayoutControl1.Controls.Add(Me.xtcTabGeral)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(912, 500, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 475)
        Me.LayoutControl1.TabIndex = 17
        Me.LayoutControl1.TabStop = False
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(764, 40)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(195, 20)
        Me.txtCriterio.StyleController = Me.LayoutControl1
        Me.txtCriterio.TabIndex = 35
        '
        'cmbOpcaoProcura
        '
        Me.cmbOpcaoProcura.Location = New System.Drawing.Point(655, 40)
        Me.cmbOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcura.Name = "cmbOpcaoProcura"
        Me.cmbOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcura.Size = New System.Drawing.Size(105, 20)
        Me.cmbOpcaoProcura.StyleController = Me.LayoutControl1
        Me.cmbOpcaoProcura.TabIndex = 34
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabControles, Me.lciListaProdutos, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 475)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciTabControles
        '
        Me.lciTabControles.Control = Me.xtcTabGeral
        Me.lciTabControles.CustomizationFormText = "lciTabControles"
        Me.lciTabControles.Location = New System.Drawing.Point(0, 0)
        Me.lciTabControles.MaxSize = New System.Drawing.Size(653, 522)
        Me.lciTabControles.MinSize = New System.Drawing.Size(104, 41)
        Me.lciTabControles.Name = "lciTabControles"
        Me.lciTabControles.Size = New System.Drawing.Size(650, 475)
        Me.lciTabControles.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabControles.Text = "lciTabControles"
        Me.lciTabControles.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabControles.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabControles.TextToControlDistance = 0
        Me.lciTabControles.TextVisible = False
        '
        'lciListaProdutos
        '
        Me.lciListaProdutos.Control = Me.grdControlProdutos
        Me.lciListaProdutos.CustomizationFormText = "lciListaProdutos"
        Me.lciListaProdutos.Location = New System.Drawing.Point(650, 66)
        Me.lciListaProdutos.MinSize = New System.Drawing.Size(104, 40)
        Me.lciListaProdutos.Name = "lciListaProdutos"
        Me.lciListaProdutos.Size = New System.Drawing.Size(358, 409)
        Me.lciListaProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciListaProdutos.Text = "lciListaProdutos"
        Me.lciListaProdutos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaProdutos.TextToControlDistance = 0
        Me.lciListaProdutos.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Procura"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(650, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(358, 66)
        Me.LayoutControlGroup2.Text = "Procura"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnProcuraProduto
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(44, 41)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtCriterio
        Me.LayoutControlItem2.CustomizationFormText = "Critério"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(109, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(100, 41)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(199, 41)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Critério"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cmbOpcaoProcura
        Me.LayoutControlItem1.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(109, 41)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Opção de Procura"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'frm_cadastro_produto_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_cadastro_produto_venda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Produtos de Venda / Estoque"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcTabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcTabGeral.ResumeLayout(False)
        Me.xtpDadosProduto.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtDiasVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstoqueMinimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnidadeVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnidadeCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.cmbCodigoCest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoFiscalNFe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopFora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCfopDentro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoIssMunicipal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoIssFederal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoNcm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOrigemMercadoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGrupoFiscalSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTributo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIPTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.chkEcommerce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCobrarServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoftwareCobrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicoGw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoftwareGw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.pctImagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetorImpressao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpMontagem.ResumeLayout(False)
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.grupoTamanho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoTamanho.ResumeLayout(False)
        Me.grupoTamanho.PerformLayout()
        CType(Me.grdControlTamanhos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTamanhos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloTamanhoEcommerce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProdutoEcommerce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMontagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMontagemSubGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpEspeciais.ResumeLayout(False)
        CType(Me.grupoPizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoPizzaMontagem.ResumeLayout(False)
        Me.grupoPizzaMontagem.PerformLayout()
        CType(Me.grdControlPizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPizzaMontagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPizzaMontagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grupoPizzaMassa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoPizzaMassa.ResumeLayout(False)
        Me.grupoPizzaMassa.PerformLayout()
        CType(Me.grdControlPizzaMassa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPizzaMassa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPizzaMassa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grupoPizzaBorda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoPizzaBorda.ResumeLayout(False)
        Me.grupoPizzaBorda.PerformLayout()
        CType(Me.grdControlPizzaBorda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPizzaBorda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPizzaBordas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grupoPizzaAdicional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoPizzaAdicional.ResumeLayout(False)
        Me.grupoPizzaAdicional.PerformLayout()
        CType(Me.cboPizzaAdicionais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPizzaAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPizzaAdicionais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        CType(Me.chkGrossa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMedia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.chkPizzaQuarto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
