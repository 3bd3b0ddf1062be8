Partial Class frm_ficha_tecnica
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ficha_tecnica))
        Me.layoutControlGroupListasProdutosInsumos.Size = New System.Drawing.Size(1002, 562)
        Me.layoutControlGroupListasProdutosInsumos.Text = "layoutControlGroupListasProdutosInsumos"
        Me.layoutControlGroupListasProdutosInsumos.TextVisible = False
        '
        'layoutControlItemListaProdutosFichaTecnica
        '
        Me.layoutControlItemListaProdutosFichaTecnica.Control = Me.GroupControl3
        Me.layoutControlItemListaProdutosFichaTecnica.CustomizationFormText = "layoutControlItemListaProdutosFichaTecnica"
        Me.layoutControlItemListaProdutosFichaTecnica.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemListaProdutosFichaTecnica.Name = "layoutControlItemListaProdutosFichaTecnica"
        Me.layoutControlItemListaProdutosFichaTecnica.Size = New System.Drawing.Size(1002, 340)
        Me.layoutControlItemListaProdutosFichaTecnica.Text = "layoutControlItemListaProdutosFichaTecnica"
        Me.layoutControlItemListaProdutosFichaTecnica.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaProdutosFichaTecnica.TextToControlDistance = 0
        Me.layoutControlItemListaProdutosFichaTecnica.TextVisible = False
        '
        'layoutControlItemListaProdutosInsumos
        '
        Me.layoutControlItemListaProdutosInsumos.Control = Me.GroupControl4
        Me.layoutControlItemListaProdutosInsumos.CustomizationFormText = "layoutControlItemListaProdutosInsumos"
        Me.layoutControlItemListaProdutosInsumos.Location = New System.Drawing.Point(0, 340)
        Me.layoutControlItemListaProdutosInsumos.Name = "layoutControlItemListaProdutosInsumos"
        Me.layoutControlItemListaProdutosInsumos.Size = New System.Drawing.Size(1002, 222)
        Me.layoutControlItemListaProdutosInsumos.Text = "layoutControlItemListaProdutosInsumos"
        Me.layoutControlItemListaProdutosInsumos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaProdutosInsumos.TextToControlDistance = 0
        Me.layoutControlItemListaProdutosInsumos.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(908, 428)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(75, 60)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'frm_ficha_tecnica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.TabControlFichaTecnica)
        Me.Controls.Add(Me.rbStatusFichaTecnica)
        Me.Controls.Add(Me.rbControlFichaTecnica)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_ficha_tecnica"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Técnica"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtRendimentoReceita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbControlFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadeVendaInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorPerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorUnitarioInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdGroupOpcaoPerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFatorInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRendimentoLiquido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoCompraInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRendimentoBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadeCompraInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubGrupoInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorLiquido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupoInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoCusto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInsumoProdutoFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInsumoProdutoFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupoFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProdutoInsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProdutoFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubGrupoFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecoVendaFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnidadeVendaFicha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlgrpFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoProdutoFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlgrpListaFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlgrpTotais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTotalPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTotalValorLiquido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemPrecoCusto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblFichaSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblUnidadeVendaFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTxtDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtSubGrupoFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblGrupoFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtGrupoFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtUnidadeVendaFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtPrecoVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupProdutosInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDescricaoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblGrupoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblSubGrupoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblUnidadeCompraProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemPrecoCompraProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblFatorProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblValorUnitarioProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblUnidadeVendaProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnGravarInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblQtdProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblCodigoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemRendimentoLiquido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemOpcaoPerda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblRendimentoBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtRendimentoBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemrdGroupOpcaoPerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQtdProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtRendimentoLiquido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtUnidadeVendaProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtValorUnitarioProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtFatorProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtPrecoCompraProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtUnidCompraProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtSubGrupoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtGrupoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoProdutoInsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemLblValorPerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtValorPerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblRendimentoProdutoMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtRendimentoReceita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlFichaTecnica.ResumeLayout(False)
        Me.abaFichaTecnica.ResumeLayout(False)
        Me.abaProdutosInsumos.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.grdControlProdutoFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.grdControlInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListasProdutosInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaProdutosFichaTecnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaProdutosInsumos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
