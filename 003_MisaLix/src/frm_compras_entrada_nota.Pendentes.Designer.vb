Partial Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compras_entrada_nota))
        Me.LayoutControl5.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl5.TabIndex = 1
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlNfPendente
        '
        Me.grdControlNfPendente.Location = New System.Drawing.Point(2, 18)
        Me.grdControlNfPendente.MainView = Me.grdViewNfPendente
        Me.grdControlNfPendente.MenuManager = Me.RibbonControl1
        Me.grdControlNfPendente.Name = "grdControlNfPendente"
        Me.grdControlNfPendente.Size = New System.Drawing.Size(998, 491)
        Me.grdControlNfPendente.TabIndex = 0
        Me.grdControlNfPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNfPendente})
        '
        'grdViewNfPendente
        '
        Me.grdViewNfPendente.GridControl = Me.grdControlNfPendente
        Me.grdViewNfPendente.Name = "grdViewNfPendente"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "LayoutControlGroup9"
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem53})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup9.Text = "LayoutControlGroup9"
        Me.LayoutControlGroup9.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem53.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem53.Control = Me.grdControlNfPendente
        Me.LayoutControlItem53.CustomizationFormText = "Notas Fiscais Pendentes (Enter ou Duplo-Click = Carrega dados da Nota Fiscal)"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlItem53.Text = "Notas Fiscais Pendentes (Enter ou Duplo-Click = Carrega dados da Nota Fiscal)"
        Me.LayoutControlItem53.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(438, 13)
        '
        'Aba_PedidosPendentes
        '
        Me.Aba_PedidosPendentes.Controls.Add(Me.LayoutControl3)
        Me.Aba_PedidosPendentes.Image = CType(resources.GetObject("Aba_PedidosPendentes.Image"), System.Drawing.Image)
        Me.Aba_PedidosPendentes.Name = "Aba_PedidosPendentes"
        Me.Aba_PedidosPendentes.Size = New System.Drawing.Size(1002, 511)
        Me.Aba_PedidosPendentes.Text = "Pedidos Pendentes"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosPendentes)
        Me.LayoutControl3.Controls.Add(Me.grdControlPedidosPendentes)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup5
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlProdutosPendentes
        '
        Me.grdControlProdutosPendentes.Location = New System.Drawing.Point(2, 316)
        Me.grdControlProdutosPendentes.MainView = Me.grdViewProdutosPendentes
        Me.grdControlProdutosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosPendentes.Name = "grdControlProdutosPendentes"
        Me.grdControlProdutosPendentes.Size = New System.Drawing.Size(998, 193)
        Me.grdControlProdutosPendentes.TabIndex = 5
        Me.grdControlProdutosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPendentes})
        '
        'grdViewProdutosPendentes
        '
        Me.grdViewProdutosPendentes.GridControl = Me.grdControlProdutosPendentes
        Me.grdViewProdutosPendentes.Name = "grdViewProdutosPendentes"
        '
        'grdControlPedidosPendentes
        '
        Me.grdControlPedidosPendentes.Location = New System.Drawing.Point(2, 18)
        Me.grdControlPedidosPendentes.MainView = Me.grdViewPedidoPendentes
        Me.grdControlPedidosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlPedidosPendentes.Name = "grdControlPedidosPendentes"
        Me.grdControlPedidosPendentes.Size = New System.Drawing.Size(998, 278)
        Me.grdControlPedidosPendentes.TabIndex = 4
        Me.grdControlPedidosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidoPendentes})
        '
        'grdViewPedidoPendentes
        '
        Me.grdViewPedidoPendentes.GridControl = Me.grdControlPedidosPendentes
        Me.grdViewPedidoPendentes.Name = "grdViewPedidoPendentes"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem51.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem51.Control = Me.grdControlPedidosPendentes
        Me.LayoutControlItem51.CustomizationFormText = "Pedidos Pendentes"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(1002, 298)
        Me.LayoutControlItem51.Text = "Pedidos Pendentes (Enter ou Duplo-Click = Carrega Dados da Nota Fiscal)"
        Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(411, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem52.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem52.Control = Me.grdControlProdutosPendentes
        Me.LayoutControlItem52.CustomizationFormText = "Produtos"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 298)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(1002, 213)
        Me.LayoutControlItem52.Text = "Produtos"
        Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(411, 13)
        '
        'frm_compras_entrada_nota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_compras_entrada_nota"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada de Nota"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_EntradaNota.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBonificada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.Aba_Produtos.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtValorIPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorNfe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorSeguro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorFrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorSt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescontoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUndVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUndCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorUnitario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Faturamento.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.grdControlDupliacata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDuplicata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorDupliacata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDupliacata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCnpjFornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlanoConta4Fornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlanoConta3Fornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlanoConta2Fornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlanoConta1Fornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRazaoFornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFantasiaFornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoFornecedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerieNf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModeloNf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroNotaFiscal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_NotaPendente.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlNfPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNfPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_PedidosPendentes.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidoPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
