Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_concilia_caixa))
        ' 
        ' lcgPenduras
        ' 
        Me.lcgPenduras.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPendurasPagas})
        Me.lcgPenduras.Location = New System.Drawing.Point(784, 455)
        Me.lcgPenduras.Name = "lcgPenduras"
        Me.lcgPenduras.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgPenduras.Size = New System.Drawing.Size(224, 45)
        Me.lcgPenduras.Text = "Penduras"
        ' 
        ' lciPendurasPagas
        ' 
        Me.lciPendurasPagas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPendurasPagas.AppearanceItemCaption.Options.UseFont = True
        Me.lciPendurasPagas.Control = Me.lblPendurasPagas
        Me.lciPendurasPagas.CustomizationFormText = "Pagas"
        Me.lciPendurasPagas.Location = New System.Drawing.Point(0, 0)
        Me.lciPendurasPagas.Name = "lciPendurasPagas"
        Me.lciPendurasPagas.Size = New System.Drawing.Size(218, 20)
        Me.lciPendurasPagas.Text = "Pagas"
        Me.lciPendurasPagas.TextSize = New System.Drawing.Size(109, 16)
        ' 
        ' lcgTroco
        ' 
        Me.lcgTroco.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgTroco.AppearanceGroup.Options.UseFont = True
        Me.lcgTroco.CustomizationFormText = "Troco"
        Me.lcgTroco.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTrocoAbertura, Me.lciTrocoFechamento, Me.lciTrocoResultado})
        Me.lcgTroco.Location = New System.Drawing.Point(784, 500)
        Me.lcgTroco.Name = "lcgTroco"
        Me.lcgTroco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTroco.Size = New System.Drawing.Size(224, 90)
        Me.lcgTroco.Text = "Troco"
        ' 
        ' lciTrocoAbertura
        ' 
        Me.lciTrocoAbertura.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTrocoAbertura.AppearanceItemCaption.Options.UseFont = True
        Me.lciTrocoAbertura.Control = Me.lblTrocoAbertura
        Me.lciTrocoAbertura.CustomizationFormText = "Abertura"
        Me.lciTrocoAbertura.Location = New System.Drawing.Point(0, 0)
        Me.lciTrocoAbertura.Name = "lciTrocoAbertura"
        Me.lciTrocoAbertura.Size = New System.Drawing.Size(218, 20)
        Me.lciTrocoAbertura.Text = "Abertura"
        Me.lciTrocoAbertura.TextSize = New System.Drawing.Size(109, 13)
        ' 
        ' lciTrocoFechamento
        ' 
        Me.lciTrocoFechamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTrocoFechamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciTrocoFechamento.Control = Me.lblTrocoFechamento
        Me.lciTrocoFechamento.CustomizationFormText = "Fechamento"
        Me.lciTrocoFechamento.Location = New System.Drawing.Point(0, 20)
        Me.lciTrocoFechamento.Name = "lciTrocoFechamento"
        Me.lciTrocoFechamento.Size = New System.Drawing.Size(218, 20)
        Me.lciTrocoFechamento.Text = "Fechamento"
        Me.lciTrocoFechamento.TextSize = New System.Drawing.Size(109, 13)
        ' 
        ' lciTrocoResultado
        ' 
        Me.lciTrocoResultado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTrocoResultado.AppearanceItemCaption.Options.UseFont = True
        Me.lciTrocoResultado.Control = Me.lblTrocoResultado
        Me.lciTrocoResultado.CustomizationFormText = "Resultado"
        Me.lciTrocoResultado.Location = New System.Drawing.Point(0, 40)
        Me.lciTrocoResultado.Name = "lciTrocoResultado"
        Me.lciTrocoResultado.Size = New System.Drawing.Size(218, 25)
        Me.lciTrocoResultado.Text = "Resultado"
        Me.lciTrocoResultado.TextSize = New System.Drawing.Size(109, 13)
        ' 
        ' frm_financeiro_concilia_caixa
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_concilia_caixa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Concilação de Caixa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGeral.ResumeLayout(False)
        Me.Aba_Fechamentos.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabFechamentosRecebimentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Conciliacao.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlResumoFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResumoFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgConciliacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResumoFinanceiro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLancamentosPagamentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Cupons.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.grdControlCuponsRecebimentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCuponsRecebimentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCuponsProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCuponsProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCuponsProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCuponsRecebimentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Informacoes.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlBalcaoDesistencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewBalcaoDesistencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRetiradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRetiradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosCancelados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosCancelados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgProdutosCancelados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosCancelados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTransferenciaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRetiradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBalcaoDesistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_GerenteVirtual.ResumeLayout(False)
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl6.ResumeLayout(False)
        CType(Me.grdControlAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico.ResumeLayout(False)
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl7.ResumeLayout(False)
        CType(Me.dtpFinalHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistoricoResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistoricoResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioProcuraConciliado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoConciliado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupoProcuraHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoProcuraHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterioProcuraHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBotaoProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechamentosConciliados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResumoConciliado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResumoFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFechamentoGrupoValorSistema, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechamentoValorBruto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPendurasPendurado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCortesia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFechamentoBordero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBorderoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBorderoValorBordero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFechamentoResultadoFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResultadoTotalBordero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResultadoTotalSistema, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResultadoResultadoFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepiqueCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepiqueCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepiqueManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRepiqueTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPenduras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPendurasPagas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrocoAbertura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrocoFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTrocoResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
