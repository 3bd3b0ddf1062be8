Partial Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_contas))
        Me.LayoutControlItem20.Control = Me.cmbCarteiraBoleto
        Me.LayoutControlItem20.CustomizationFormText = "Carteira"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(443, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 48)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(73, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Carteira"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = CType(resources.GetObject("LayoutControlGroup6.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup6.CustomizationFormText = "Valores"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.lciValorLiquido})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(522, 71)
        Me.LayoutControlGroup6.Text = "Valores"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.txtDescontoPorcentagem
        Me.LayoutControlItem16.CustomizationFormText = "Tx.Desconto %"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Tx.Desconto %"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.txtValorBruto
        Me.LayoutControlItem10.CustomizationFormText = "Valor Bruto"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(107, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Valor Bruto"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtDescontoValor
        Me.LayoutControlItem11.CustomizationFormText = "Desconto"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Desconto"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.txtAcrescimo
        Me.LayoutControlItem12.CustomizationFormText = "Acréscimo"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(97, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Acréscimo"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciValorLiquido
        '
        Me.lciValorLiquido.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValorLiquido.AppearanceItemCaption.Options.UseFont = True
        Me.lciValorLiquido.Control = Me.lblValorLiquido
        Me.lciValorLiquido.CustomizationFormText = "Valor Líquido"
        Me.lciValorLiquido.Location = New System.Drawing.Point(397, 0)
        Me.lciValorLiquido.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciValorLiquido.MinSize = New System.Drawing.Size(4, 33)
        Me.lciValorLiquido.Name = "lciValorLiquido"
        Me.lciValorLiquido.Size = New System.Drawing.Size(119, 40)
        Me.lciValorLiquido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorLiquido.Text = "Valor Líquido"
        Me.lciValorLiquido.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorLiquido.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup7.CustomizationFormText = "Datas"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDataLancamento, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem23, Me.lciDataPagamento})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 284)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(522, 71)
        Me.LayoutControlGroup7.Text = "Datas"
        '
        'lciDataLancamento
        '
        Me.lciDataLancamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataLancamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataLancamento.Control = Me.lblLancamento
        Me.lciDataLancamento.CustomizationFormText = "Lançamento"
        Me.lciDataLancamento.Location = New System.Drawing.Point(0, 0)
        Me.lciDataLancamento.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciDataLancamento.MinSize = New System.Drawing.Size(4, 33)
        Me.lciDataLancamento.Name = "lciDataLancamento"
        Me.lciDataLancamento.Size = New System.Drawing.Size(90, 40)
        Me.lciDataLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataLancamento.Text = "Lançamento"
        Me.lciDataLancamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataLancamento.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem22.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem22.Control = Me.dtpEmissao
        Me.LayoutControlItem22.CustomizationFormText = "Data Emissão"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(90, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(120, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Emissão"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem24.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem24.Control = Me.txtDiasRecebimento
        Me.LayoutControlItem24.CustomizationFormText = "Dias Recebimento"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(210, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(65, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Dias"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.Control = Me.dtpVencimento
        Me.LayoutControlItem23.CustomizationFormText = "Data Vencimento"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(275, 0)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Vencimento"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciDataPagamento
        '
        Me.lciDataPagamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataPagamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataPagamento.Control = Me.lblPagamento
        Me.lciDataPagamento.CustomizationFormText = "Pagamento"
        Me.lciDataPagamento.Location = New System.Drawing.Point(393, 0)
        Me.lciDataPagamento.MaxSize = New System.Drawing.Size(0, 43)
        Me.lciDataPagamento.MinSize = New System.Drawing.Size(4, 33)
        Me.lciDataPagamento.Name = "lciDataPagamento"
        Me.lciDataPagamento.Size = New System.Drawing.Size(123, 40)
        Me.lciDataPagamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataPagamento.Text = "Pagamento"
        Me.lciDataPagamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataPagamento.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciInvestimento
        '
        Me.lciInvestimento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciInvestimento.AppearanceItemCaption.Options.UseFont = True
        Me.lciInvestimento.Control = Me.chkInvestimento
        Me.lciInvestimento.CustomizationFormText = "Investimento"
        Me.lciInvestimento.Location = New System.Drawing.Point(262, 355)
        Me.lciInvestimento.MaxSize = New System.Drawing.Size(136, 0)
        Me.lciInvestimento.MinSize = New System.Drawing.Size(86, 23)
        Me.lciInvestimento.Name = "lciInvestimento"
        Me.lciInvestimento.Size = New System.Drawing.Size(114, 40)
        Me.lciInvestimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciInvestimento.Text = "Investimento"
        Me.lciInvestimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciInvestimento.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciOptCredito
        '
        Me.lciOptCredito.Control = Me.optCreditoContas
        Me.lciOptCredito.CustomizationFormText = "lciOptCredito"
        Me.lciOptCredito.Location = New System.Drawing.Point(0, 0)
        Me.lciOptCredito.MaxSize = New System.Drawing.Size(104, 24)
        Me.lciOptCredito.MinSize = New System.Drawing.Size(1, 24)
        Me.lciOptCredito.Name = "lciOptCredito"
        Me.lciOptCredito.Size = New System.Drawing.Size(85, 24)
        Me.lciOptCredito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOptCredito.Text = "lciOptCredito"
        Me.lciOptCredito.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOptCredito.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOptCredito.TextToControlDistance = 0
        Me.lciOptCredito.TextVisible = False
        '
        'lciOptDebito
        '
        Me.lciOptDebito.Control = Me.optDebitoContas
        Me.lciOptDebito.CustomizationFormText = "lciOptDebito"
        Me.lciOptDebito.Location = New System.Drawing.Point(85, 0)
        Me.lciOptDebito.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciOptDebito.MinSize = New System.Drawing.Size(1, 24)
        Me.lciOptDebito.Name = "lciOptDebito"
        Me.lciOptDebito.Size = New System.Drawing.Size(437, 24)
        Me.lciOptDebito.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOptDebito.Text = "lciOptDebito"
        Me.lciOptDebito.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOptDebito.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOptDebito.TextToControlDistance = 0
        Me.lciOptDebito.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtObs
        Me.LayoutControlItem5.CustomizationFormText = "Observação"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 395)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(526, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(522, 90)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Observação"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(143, 13)
        '
        'Aba_Verificar
        '
        Me.Aba_Verificar.Image = CType(resources.GetObject("Aba_Verificar.Image"), System.Drawing.Image)
        Me.Aba_Verificar.Name = "Aba_Verificar"
        Me.Aba_Verificar.PageVisible = False
        Me.Aba_Verificar.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Verificar.Text = "Verificar"
        '
        'sbcBarControleCalendario
        '
        Me.sbcBarControleCalendario.BarItems.Add(Me.OpenScheduleItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SaveScheduleItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.PrintPreviewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.PrintItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.PrintPageSetupItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.NewAppointmentItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.NewRecurringAppointmentItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.NavigateViewBackwardItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.NavigateViewForwardItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.GotoTodayItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ViewZoomInItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ViewZoomOutItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToDayViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToWeekViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToMonthViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToTimelineViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchToGanttViewItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.GroupByNoneItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.GroupByDateItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.GroupByResourceItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchTimeScalesItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ChangeScaleWidthItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchCompressWeekendItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SwitchCellsAutoHeightItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ChangeSnapToCellsUIItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.EditAppointmentQueryItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.EditOccurrenceUICommandItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.EditSeriesUICommandItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.DeleteAppointmentsItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.DeleteOccurrenceItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.DeleteSeriesItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.SplitAppointmentItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ChangeAppointmentStatusItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ChangeAppointmentLabelItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ToggleRecurrenceItem1)
        Me.sbcBarControleCalendario.BarItems.Add(Me.ChangeAppointmentReminderItem1)
        Me.sbcBarControleCalendario.Control = Me.calendario
        '
        'frm_financeiro_contas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_contas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciamento de Conta"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssgStoregeCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Lancamento.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoIncluirResultado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasRecebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEmissao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCarteiraBoleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescontoPorcentagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescontoValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCredorDevedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDataBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoConta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoStatusCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataBaseCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnVoltaCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProximoCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAtualizarContasCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridContasCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcuraContas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSelecionaTodos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciManterLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupoContasGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCheckNaoIncluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupoCredorDevedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTipoFormaPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorLiquido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInvestimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOptCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOptDebito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbcBarControleCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
