Partial Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_orcamento))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ' 
        ' txtAcrescimo
        ' 
        Me.txtAcrescimo.TabIndex = 20
        ' 
        ' txtDesconto
        ' 
        Me.txtDesconto.EnterMoveNextControl = True
        Me.txtDesconto.Location = New System.Drawing.Point(623, 87)
        Me.txtDesconto.MenuManager = Me.RibbonControl1
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.Properties.Appearance.Options.UseFont = True
        Me.txtDesconto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDesconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDesconto.Size = New System.Drawing.Size(90, 20)
        Me.txtDesconto.TabIndex = 19
        ' 
        ' lblUfCliente
        ' 
        Me.lblUfCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUfCliente.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUfCliente.Location = New System.Drawing.Point(967, 43)
        Me.lblUfCliente.Name = "lblUfCliente"
        Me.lblUfCliente.Size = New System.Drawing.Size(30, 20)
        Me.lblUfCliente.TabIndex = 24
        ' 
        ' lblTotal
        ' 
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblTotal.Location = New System.Drawing.Point(900, 87)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(100, 20)
        Me.lblTotal.TabIndex = 23
        ' 
        ' lblValorIpi
        ' 
        Me.lblValorIpi.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorIpi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorIpi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorIpi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblValorIpi.Location = New System.Drawing.Point(811, 87)
        Me.lblValorIpi.Name = "lblValorIpi"
        Me.lblValorIpi.Size = New System.Drawing.Size(85, 20)
        Me.lblValorIpi.TabIndex = 22
        ' 
        ' lblTabela
        ' 
        Me.lblTabela.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTabela.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabela.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblTabela.Location = New System.Drawing.Point(863, 43)
        Me.lblTabela.Name = "lblTabela"
        Me.lblTabela.Size = New System.Drawing.Size(100, 20)
        Me.lblTabela.TabIndex = 21
        ' 
        ' lblSubtotal
        ' 
        Me.lblSubtotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSubtotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubtotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblSubtotal.Location = New System.Drawing.Point(534, 87)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(85, 20)
        Me.lblSubtotal.TabIndex = 20
        ' 
        ' grdControlProdutos
        ' 
        Me.grdControlProdutos.Location = New System.Drawing.Point(2, 170)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(998, 319)
        Me.grdControlProdutos.TabIndex = 21
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        ' 
        ' grdViewProdutos
        ' 
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        ' 
        ' txtQtd
        ' 
        Me.txtQtd.EnterMoveNextControl = True
        Me.txtQtd.Location = New System.Drawing.Point(470, 87)
        Me.txtQtd.MenuManager = Me.RibbonControl1
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.Appearance.Options.UseFont = True
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Size = New System.Drawing.Size(60, 20)
        Me.txtQtd.TabIndex = 18
        ' 
        ' lblLiquido
        ' 
        Me.lblLiquido.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLiquido.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiquido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblLiquido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblLiquido.Location = New System.Drawing.Point(186, 130)
        Me.lblLiquido.Name = "lblLiquido"
        Me.lblLiquido.Size = New System.Drawing.Size(94, 20)
        Me.lblLiquido.TabIndex = 17
        ' 
        ' lblReserva
        ' 
        Me.lblReserva.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReserva.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReserva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblReserva.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblReserva.Location = New System.Drawing.Point(94, 130)
        Me.lblReserva.Name = "lblReserva"
        Me.lblReserva.Size = New System.Drawing.Size(88, 20)
        Me.lblReserva.TabIndex = 16
        ' 
        ' lblEstoque
        ' 
        Me.lblEstoque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstoque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEstoque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblEstoque.Location = New System.Drawing.Point(2, 130)
        Me.lblEstoque.Name = "lblEstoque"
        Me.lblEstoque.Size = New System.Drawing.Size(88, 20)
        Me.lblEstoque.TabIndex = 15
        ' 
        ' lblUnidade
        ' 
        Me.lblUnidade.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblUnidade.Location = New System.Drawing.Point(284, 130)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(50, 20)
        Me.lblUnidade.TabIndex = 14
        ' 
        ' lblValorUnitario
        ' 
        Me.lblValorUnitario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorUnitario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorUnitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblValorUnitario.Location = New System.Drawing.Point(381, 87)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Size = New System.Drawing.Size(85, 20)
        Me.lblValorUnitario.TabIndex = 13
        ' 
        ' lblDescricao
        ' 
        Me.lblDescricao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblDescricao.Location = New System.Drawing.Point(116, 87)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(261, 20)
        Me.lblDescricao.TabIndex = 12
        ' 
        ' txtCodigoProduto
        ' 
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(2, 90)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem5.Text = "Consulta"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Pressione F2 e abra o formulário de consulta"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem5)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        Me.txtCodigoProduto.SuperTip = SuperToolTip1
        Me.txtCodigoProduto.TabIndex = 11
        ' 
        ' lblNumeroOrcamento
        ' 
        Me.lblNumeroOrcamento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumeroOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroOrcamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroOrcamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblNumeroOrcamento.Location = New System.Drawing.Point(5, 43)
        Me.lblNumeroOrcamento.Name = "lblNumeroOrcamento"
        Me.lblNumeroOrcamento.Size = New System.Drawing.Size(92, 20)
        Me.lblNumeroOrcamento.TabIndex = 10
        ' 
        ' lblRazao
        ' 
        Me.lblRazao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblRazao.Location = New System.Drawing.Point(689, 43)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(170, 20)
        Me.lblRazao.TabIndex = 9
        ' 
        ' lblFantasia
        ' 
        Me.lblFantasia.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblFantasia.Location = New System.Drawing.Point(527, 43)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(158, 20)
        Me.lblFantasia.TabIndex = 8
        ' 
        ' txtCodigoCliente
        ' 
        Me.txtCodigoCliente.EnterMoveNextControl = True
        Me.txtCodigoCliente.Location = New System.Drawing.Point(409, 46)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(114, 20)
        ToolTipTitleItem7.Text = "Consulta"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Pressione F2 e abra o formulário de consulta"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        SuperToolTip2.Items.Add(ToolTipItem6)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem8)
        Me.txtCodigoCliente.SuperTip = SuperToolTip2
        Me.txtCodigoCliente.TabIndex = 7
        ' 
        ' txtDiasVencimento
        ' 
        Me.txtDiasVencimento.EnterMoveNextControl = True
        Me.txtDiasVencimento.Location = New System.Drawing.Point(213, 43)
        Me.txtDiasVencimento.MenuManager = Me.RibbonControl1
        Me.txtDiasVencimento.Name = "txtDiasVencimento"
        Me.txtDiasVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasVencimento.Properties.Appearance.Options.UseFont = True
        Me.txtDiasVencimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiasVencimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiasVencimento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtDiasVencimento.Properties.MaxLength = 2
        Me.txtDiasVencimento.Size = New System.Drawing.Size(71, 22)
        Me.txtDiasVencimento.TabIndex = 6
        ' 
        ' lblDataVencimento
        ' 
        Me.lblDataVencimento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDataVencimento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVencimento.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDataVencimento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDataVencimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDataVencimento.Location = New System.Drawing.Point(288, 43)
        Me.lblDataVencimento.Name = "lblDataVencimento"
        Me.lblDataVencimento.Size = New System.Drawing.Size(111, 20)
        Me.lblDataVencimento.TabIndex = 5
        ' 
        ' lblDataOrcamento
        ' 
        Me.lblDataOrcamento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDataOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataOrcamento.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDataOrcamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDataOrcamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblDataOrcamento.Location = New System.Drawing.Point(101, 43)
        Me.lblDataOrcamento.Name = "lblDataOrcamento"
        Me.lblDataOrcamento.Size = New System.Drawing.Size(108, 20)
        Me.lblDataOrcamento.TabIndex = 4
        ' 
        ' LayoutControlGroup1
        ' 
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.TabbedControlGroup2, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem11, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        ' 
        ' TabbedControlGroup1
        ' 
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(404, 69)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        ' 
        ' LayoutControlGroup2
        ' 
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Dados Orçamento"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(398, 41)
        Me.LayoutControlGroup2.Text = "Dados Orçamento"
        ' 
        ' LayoutControlItem1
        ' 
        Me.LayoutControlItem1.Control = Me.lblDataOrcamento
        Me.LayoutControlItem1.CustomizationFormText = "Data Orçamento"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(96, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(112, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(112, 41)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Data Orçamento"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem2
        ' 
        Me.LayoutControlItem2.Control = Me.txtDiasVencimento
        Me.LayoutControlItem2.CustomizationFormText = "Dias Venc."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(208, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(75, 41)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 41)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(75, 41)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Dias Venc."
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem3
        ' 
        Me.LayoutControlItem3.Control = Me.lblDataVencimento
        Me.LayoutControlItem3.CustomizationFormText = "Data Vencimento"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(115, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(115, 41)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Data Vencimento"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem7
        ' 
        Me.LayoutControlItem7.Control = Me.lblNumeroOrcamento
        Me.LayoutControlItem7.CustomizationFormText = "Nº Orçamento"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(96, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 34)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(96, 41)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Nº Orçamento"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' TabbedControlGroup2
        ' 
        Me.TabbedControlGroup2.CustomizationFormText = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(404, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(598, 69)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.TabbedControlGroup2.Text = "TabbedControlGroup2"
        ' 
        ' LayoutControlGroup3
        ' 
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "Dados Cliente"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem18, Me.LayoutControlItem21})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(592, 41)
        Me.LayoutControlGroup3.Text = "Dados Cliente"
        ' 
        ' LayoutControlItem4
        ' 
        Me.LayoutControlItem4.Control = Me.txtCodigoCliente
        Me.LayoutControlItem4.CustomizationFormText = "Código Cliente"
        Me.LayoutControlItem4.Image = CType(resources.GetObject("LayoutControlItem4.Image"), System.Drawing.Image)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(118, 43)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(118, 41)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Código Cliente"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(183, 16)
        ' 
        ' LayoutControlItem5
        ' 
        Me.LayoutControlItem5.Control = Me.lblFantasia
        Me.LayoutControlItem5.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(118, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(162, 41)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Fantasia"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem6
        ' 
        Me.LayoutControlItem6.Control = Me.lblRazao
        Me.LayoutControlItem6.CustomizationFormText = "Razão"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(119, 33)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(174, 41)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Razão"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem18
        ' 
        Me.LayoutControlItem18.Control = Me.lblTabela
        Me.LayoutControlItem18.CustomizationFormText = "Tabela"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(454, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(104, 33)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(104, 41)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Tabela"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem21
        ' 
        Me.LayoutControlItem21.Control = Me.lblUfCliente
        Me.LayoutControlItem21.CustomizationFormText = "Uf"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(558, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(34, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(34, 33)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(34, 41)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Uf"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem8
        ' 
        Me.LayoutControlItem8.Control = Me.txtCodigoProduto
        Me.LayoutControlItem8.CustomizationFormText = "Código Produto"
        Me.LayoutControlItem8.Image = CType(resources.GetObject("LayoutControlItem8.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(114, 43)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(111, 43)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(114, 43)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Código Produto"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(183, 16)
        ' 
        ' LayoutControlItem9
        ' 
        Me.LayoutControlItem9.Control = Me.lblDescricao
        Me.LayoutControlItem9.CustomizationFormText = "Descrição"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(114, 69)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(111, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(265, 43)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Descrição"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem10
        ' 
        Me.LayoutControlItem10.Control = Me.lblValorUnitario
        Me.LayoutControlItem10.CustomizationFormText = "Preço Unitário"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(379, 69)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(89, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(89, 33)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(89, 43)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "V. Unitário"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem15
        ' 
        Me.LayoutControlItem15.Control = Me.txtQtd
        Me.LayoutControlItem15.CustomizationFormText = "Quantidade"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(468, 69)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(64, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(64, 43)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Qtd"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(183, 13)
        ' 
        ' LayoutControlItem16
        ' 
        Me.LayoutControlItem16.Control = Me.grdControlProdutos
        Me.LayoutControlItem16.CustomizationFormText = "Listagem dos Produtos/Serviços"
    End Sub

End Class
