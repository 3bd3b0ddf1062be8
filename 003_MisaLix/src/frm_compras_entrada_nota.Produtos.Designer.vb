Partial Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compras_entrada_nota))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'txtValorAcrescimo
        '
        Me.txtValorAcrescimo.StyleController = Me.LayoutControl2
        Me.txtValorAcrescimo.TabIndex = 30
        '
        'txtValorDesconto
        '
        Me.txtValorDesconto.Location = New System.Drawing.Point(893, 216)
        Me.txtValorDesconto.MenuManager = Me.RibbonControl1
        Me.txtValorDesconto.Name = "txtValorDesconto"
        Me.txtValorDesconto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorDesconto.Properties.Appearance.Options.UseFont = True
        Me.txtValorDesconto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorDesconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorDesconto.Size = New System.Drawing.Size(94, 20)
        Me.txtValorDesconto.StyleController = Me.LayoutControl2
        Me.txtValorDesconto.TabIndex = 29
        '
        'txtValorSeguro
        '
        Me.txtValorSeguro.Location = New System.Drawing.Point(893, 188)
        Me.txtValorSeguro.MenuManager = Me.RibbonControl1
        Me.txtValorSeguro.Name = "txtValorSeguro"
        Me.txtValorSeguro.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorSeguro.Properties.Appearance.Options.UseFont = True
        Me.txtValorSeguro.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorSeguro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorSeguro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorSeguro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorSeguro.Size = New System.Drawing.Size(94, 20)
        Me.txtValorSeguro.StyleController = Me.LayoutControl2
        Me.txtValorSeguro.TabIndex = 28
        '
        'txtValorFrete
        '
        Me.txtValorFrete.Location = New System.Drawing.Point(893, 160)
        Me.txtValorFrete.MenuManager = Me.RibbonControl1
        Me.txtValorFrete.Name = "txtValorFrete"
        Me.txtValorFrete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorFrete.Properties.Appearance.Options.UseFont = True
        Me.txtValorFrete.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorFrete.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorFrete.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorFrete.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorFrete.Size = New System.Drawing.Size(94, 20)
        Me.txtValorFrete.StyleController = Me.LayoutControl2
        Me.txtValorFrete.TabIndex = 27
        '
        'txtValorSt
        '
        Me.txtValorSt.Location = New System.Drawing.Point(893, 132)
        Me.txtValorSt.MenuManager = Me.RibbonControl1
        Me.txtValorSt.Name = "txtValorSt"
        Me.txtValorSt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorSt.Properties.Appearance.Options.UseFont = True
        Me.txtValorSt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorSt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorSt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorSt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorSt.Size = New System.Drawing.Size(94, 20)
        Me.txtValorSt.StyleController = Me.LayoutControl2
        Me.txtValorSt.TabIndex = 26
        '
        'txtValorProduto
        '
        Me.txtValorProduto.Location = New System.Drawing.Point(893, 104)
        Me.txtValorProduto.MenuManager = Me.RibbonControl1
        Me.txtValorProduto.Name = "txtValorProduto"
        Me.txtValorProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorProduto.Properties.Appearance.Options.UseFont = True
        Me.txtValorProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorProduto.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Black
        Me.txtValorProduto.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.White
        Me.txtValorProduto.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtValorProduto.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtValorProduto.Properties.ReadOnly = True
        Me.txtValorProduto.Size = New System.Drawing.Size(94, 20)
        Me.txtValorProduto.StyleController = Me.LayoutControl2
        Me.txtValorProduto.TabIndex = 25
        '
        'chkEstoque
        '
        Me.chkEstoque.Location = New System.Drawing.Point(787, 18)
        Me.chkEstoque.MenuManager = Me.RibbonControl1
        Me.chkEstoque.Name = "chkEstoque"
        Me.chkEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEstoque.Properties.Appearance.Options.UseFont = True
        Me.chkEstoque.Properties.Caption = "Estoque"
        Me.chkEstoque.Size = New System.Drawing.Size(70, 19)
        Me.chkEstoque.StyleController = Me.LayoutControl2
        ToolTipTitleItem1.Text = "Estoque"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ".Habilitando esta opção este item não será exibido na venda."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.chkEstoque.SuperTip = SuperToolTip1
        Me.chkEstoque.TabIndex = 24
        '
        'txtTotalProduto
        '
        Me.txtTotalProduto.Enabled = False
        Me.txtTotalProduto.Location = New System.Drawing.Point(697, 18)
        Me.txtTotalProduto.MaximumSize = New System.Drawing.Size(90, 0)
        Me.txtTotalProduto.MenuManager = Me.RibbonControl1
        Me.txtTotalProduto.Name = "txtTotalProduto"
        Me.txtTotalProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalProduto.Properties.Appearance.Options.UseFont = True
        Me.txtTotalProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalProduto.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.txtTotalProduto.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTotalProduto.Size = New System.Drawing.Size(86, 20)
        Me.txtTotalProduto.StyleController = Me.LayoutControl2
        Me.txtTotalProduto.TabIndex = 23
        '
        'txtDescontoProduto
        '
        Me.txtDescontoProduto.Location = New System.Drawing.Point(628, 18)
        Me.txtDescontoProduto.MaximumSize = New System.Drawing.Size(90, 0)
        Me.txtDescontoProduto.MenuManager = Me.RibbonControl1
        Me.txtDescontoProduto.Name = "txtDescontoProduto"
        Me.txtDescontoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescontoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtDescontoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDescontoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDescontoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescontoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescontoProduto.Size = New System.Drawing.Size(65, 20)
        Me.txtDescontoProduto.StyleController = Me.LayoutControl2
        Me.txtDescontoProduto.TabIndex = 22
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.Location = New System.Drawing.Point(559, 18)
        Me.txtAcrescimo.MaximumSize = New System.Drawing.Size(90, 0)
        Me.txtAcrescimo.MenuManager = Me.RibbonControl1
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.txtAcrescimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcrescimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAcrescimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAcrescimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAcrescimo.Size = New System.Drawing.Size(65, 20)
        Me.txtAcrescimo.StyleController = Me.LayoutControl2
        Me.txtAcrescimo.TabIndex = 21
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(86, 18)
        Me.txtDescricaoProduto.MenuManager = Me.RibbonControl1
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoProduto.Properties.ReadOnly = True
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(237, 20)
        Me.txtDescricaoProduto.StyleController = Me.LayoutControl2
        Me.txtDescricaoProduto.TabIndex = 20
        '
        'btnGravaItem
        '
        Me.btnGravaItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGravaItem.Image = CType(resources.GetObject("btnGravaItem.Image"), System.Drawing.Image)
        Me.btnGravaItem.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGravaItem.Location = New System.Drawing.Point(964, 42)
        Me.btnGravaItem.MaximumSize = New System.Drawing.Size(81, 0)
        Me.btnGravaItem.Name = "btnGravaItem"
        Me.btnGravaItem.Size = New System.Drawing.Size(26, 36)
        Me.btnGravaItem.StyleController = Me.LayoutControl2
        Me.btnGravaItem.TabIndex = 18
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 82)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(761, 287)
        Me.grdControlProdutos.TabIndex = 17
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'txtPlano3
        '
        Me.txtPlano3.Location = New System.Drawing.Point(599, 58)
        Me.txtPlano3.MenuManager = Me.RibbonControl1
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano3.Properties.Appearance.Options.UseFont = True
        Me.txtPlano3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3.Properties.ReadOnly = True
        Me.txtPlano3.Size = New System.Drawing.Size(230, 20)
        Me.txtPlano3.StyleController = Me.LayoutControl2
        Me.txtPlano3.TabIndex = 16
        '
        'txtPlano4
        '
        Me.txtPlano4.Location = New System.Drawing.Point(833, 58)
        Me.txtPlano4.MenuManager = Me.RibbonControl1
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano4.Properties.Appearance.Options.UseFont = True
        Me.txtPlano4.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4.Properties.ReadOnly = True
        Me.txtPlano4.Size = New System.Drawing.Size(127, 20)
        Me.txtPlano4.StyleController = Me.LayoutControl2
        Me.txtPlano4.TabIndex = 15
        '
        'txtPlano2
        '
        Me.txtPlano2.Location = New System.Drawing.Point(436, 58)
        Me.txtPlano2.MenuManager = Me.RibbonControl1
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.Properties.Appearance.Options.UseFont = True
        Me.txtPlano2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2.Properties.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(159, 20)
        Me.txtPlano2.StyleController = Me.LayoutControl2
        Me.txtPlano2.TabIndex = 14
        '
        'txtPlano1
        '
        Me.txtPlano1.Location = New System.Drawing.Point(257, 58)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Properties.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(175, 20)
        Me.txtPlano1.StyleController = Me.LayoutControl2
        Me.txtPlano1.TabIndex = 13
        '
        'txtSubGrupo
        '
        Me.txtSubGrupo.Location = New System.Drawing.Point(129, 58)
        Me.txtSubGrupo.MenuManager = Me.RibbonControl1
        Me.txtSubGrupo.Name = "txtSubGrupo"
        Me.txtSubGrupo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSubGrupo.Properties.ReadOnly = True
        Me.txtSubGrupo.Size = New System.Drawing.Size(124, 20)
        Me.txtSubGrupo.StyleController = Me.LayoutControl2
        Me.txtSubGrupo.TabIndex = 12
        '
        'txtGrupo
        '
        Me.txtGrupo.Location = New System.Drawing.Point(2, 58)
        Me.txtGrupo.MenuManager = Me.RibbonControl1
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupo.Properties.Appearance.Options.UseFont = True
        Me.txtGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtGrupo.Properties.ReadOnly = True
        Me.txtGrupo.Size = New System.Drawing.Size(123, 20)
        Me.txtGrupo.StyleController = Me.LayoutControl2
        Me.txtGrupo.TabIndex = 11
        '
        'cmbUndVenda
        '
        Me.cmbUndVenda.Location = New System.Drawing.Point(910, 18)
        Me.cmbUndVenda.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbUndVenda.MenuManager = Me.RibbonControl1
        Me.cmbUndVenda.Name = "cmbUndVenda"
        Me.cmbUndVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUndVenda.Properties.Appearance.Options.UseFont = True
        Me.cmbUndVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbUndVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbUndVenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUndVenda.Size = New System.Drawing.Size(80, 20)
        Me.cmbUndVenda.StyleController = Me.LayoutControl2
        Me.cmbUndVenda.TabIndex = 10
        '
        'txtFator
        '
        Me.txtFator.Location = New System.Drawing.Point(861, 18)
        Me.txtFator.MaximumSize = New System.Drawing.Size(80, 0)
        Me.txtFator.MenuManager = Me.RibbonControl1
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.Properties.Appearance.Options.UseFont = True
        Me.txtFator.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFator.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFator.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFator.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFator.Size = New System.Drawing.Size(45, 20)
        Me.txtFator.StyleController = Me.LayoutControl2
        Me.txtFator.TabIndex = 9
        '
        'cmbUndCompra
        '
        Me.cmbUndCompra.Location = New System.Drawing.Point(475, 18)
        Me.cmbUndCompra.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbUndCompra.MenuManager = Me.RibbonControl1
        Me.cmbUndCompra.MinimumSize = New System.Drawing.Size(80, 0)
        Me.cmbUndCompra.Name = "cmbUndCompra"
        Me.cmbUndCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUndCompra.Properties.Appearance.Options.UseFont = True
        Me.cmbUndCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbUndCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbUndCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUndCompra.Size = New System.Drawing.Size(80, 20)
        Me.cmbUndCompra.StyleController = Me.LayoutControl2
        Me.cmbUndCompra.TabIndex = 8
        '
        'txtQtd
        '
        Me.txtQtd.Location = New System.Drawing.Point(421, 18)
        Me.txtQtd.MaximumSize = New System.Drawing.Size(80, 0)
        Me.txtQtd.MenuManager = Me.RibbonControl1
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.Appearance.Options.UseFont = True
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Size = New System.Drawing.Size(50, 20)
        Me.txtQtd.StyleController = Me.LayoutControl2
        Me.txtQtd.TabIndex = 7
        '
        'txtValorUnitario
        '
        Me.txtValorUnitario.Location = New System.Drawing.Point(327, 18)
        Me.txtValorUnitario.MaximumSize = New System.Drawing.Size(90, 0)
        Me.txtValorUnitario.MenuManager = Me.RibbonControl1
        Me.txtValorUnitario.MinimumSize = New System.Drawing.Size(90, 0)
        Me.txtValorUnitario.Name = "txtValorUnitario"
        Me.txtValorUnitario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorUnitario.Properties.Appearance.Options.UseFont = True
        Me.txtValorUnitario.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorUnitario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorUnitario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorUnitario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorUnitario.Size = New System.Drawing.Size(90, 20)
        Me.txtValorUnitario.StyleController = Me.LayoutControl2
        Me.txtValorUnitario.TabIndex = 6
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Location = New System.Drawing.Point(2, 18)
        Me.txtCodigoProduto.MaximumSize = New System.Drawing.Size(80, 0)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.MinimumSize = New System.Drawing.Size(80, 0)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl2
        Me.txtCodigoProduto.TabIndex = 4
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(887, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(85, 40)
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(829, 0)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(79, 40)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.Text = "LayoutControlItem36"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem20, Me.LayoutControlItem28, Me.LayoutControlItem23, Me.LayoutControlItem22, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem26, Me.LayoutControlItem21, Me.LayoutControlItem30, Me.LayoutControlItem16, Me.LayoutControlItem32, Me.LayoutControlItem31, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem17, Me.LayoutControlItem24, Me.LayoutControlItem33, Me.LayoutControlItem37, Me.LayoutControlGroup8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(992, 371)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtCodigoProduto
        Me.LayoutControlItem15.CustomizationFormText = "Código"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(94, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Código"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.Control = Me.txtFator
        Me.LayoutControlItem20.CustomizationFormText = "Fator"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(859, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(49, 0)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(49, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Fator"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.grdControlProdutos
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(765, 291)
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.Control = Me.txtSubGrupo
        Me.LayoutControlItem23.CustomizationFormText = "SubGrupo"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(127, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(128, 40)
        Me.LayoutControlItem23.Text = "SubGrupo"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem22.Control = Me.txtGrupo
        Me.LayoutControlItem22.CustomizationFormText = "Grupo"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(127, 40)
        Me.LayoutControlItem22.Text = "Grupo"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem25.Control = Me.txtPlano2
        Me.LayoutControlItem25.CustomizationFormText = "Plano2"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(434, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(163, 40)
        Me.LayoutControlItem25.Text = "Plano2"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem27.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem27.Control = Me.txtPlano3
        Me.LayoutControlItem27.CustomizationFormText = "Plano4"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(597, 40)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(234, 40)
        Me.LayoutControlItem27.Text = "Plano3"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(120, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem26.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem26.Control = Me.txtPlano4
        Me.LayoutControlItem26.CustomizationFormText = "Plano3"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(831, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
    End Sub

End Class
