' Finishes the billing of one budget (orçamento) on this form, with the budget number shown in
' lblNumeroOrcamento as the key for every action. The payment-entry grid grdViewLancamento feeds
' each step: the focused row gets its account plans, bank and payment form edited, entries are
' deleted through cls_financeiro_faturamento, and FinalizarOrcamento checks every row before it
' asks the same class to close the budget. After a finish or cancel, the finalized list is
' reloaded and NovoForm clears the screen for the next budget. The form-level faturamento,
' orcamento and utilitarios objects are rebuilt for each operation and set to Nothing afterwards.
' Unexpected errors go to GravaErroGeral.
Imports MisaLix.cls_financeiro
Imports MisaLix.cls_conexao
Imports MisaLix.cls_funcionario
Imports MisaLix.cls_utilitarios
Imports DevExpress.XtraEditors

Partial Public Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub AbreConsultaPlanoConta(ByVal SetorFinanceiroSelecao As SetorFinanceiro,
                                      Optional ByVal PagamentoPlanoCredito As Boolean = True)
        ' Stays Nothing unless the credit branch below reads the focused grid row.
        Dim LinhaLancamento As DataRow = Nothing
        Try
            ParaEventoGridLancamentoPagamentos = False
            ParaEventoGridLancamentoPagamentos = False
            ' Cleared before the dialog opens, so any non-empty value read after ShowDialog was
            ' set while the dialog was open and is not left over from an earlier call.
            PlanoConta1 = ""
            PlanoConta2 = ""
            PlanoConta3 = ""
            PlanoConta4 = ""

            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                If grdViewLancamento.RowCount <= 0 Then Exit Sub
                LinhaLancamento = grdViewLancamento.GetFocusedDataRow
            End If
            ' Only the CREDITO sector reads a row, so any other sector, or a grid with no focused
            ' data row, returns here without opening the dialog.
            If IsNothing(LinhaLancamento) Then Exit Sub
            ' Picks the plan table for the selection dialog. Credit always uses the revenue table;
            ' otherwise PagamentoPlanoCredito chooses it, defaulting to revenue when omitted.
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                MisaLix.FormChamadaPlanoConta = "gw_planoreceita"
            Else
                If PagamentoPlanoCredito = True Then
                    MisaLix.FormChamadaPlanoConta = "gw_planoreceita"
                Else
                    MisaLix.FormChamadaPlanoConta = "gw_planodespesa"
                End If
            End If

            ' Tells the selection dialog which screen called it.
            MisaLix.FormSelecionaPlanoConta = "FINANCEIRO CONCILIACAO FATURAMENTO"
            frm_seleciona_plano_conta.ShowDialog()

            ' The first two plan levels are both required before anything is written; levels 3 and
            ' 4 are copied even when blank. FinalizarOrcamento rejects rows missing Plano 1 or
            ' Plano 2 for the same reason.
            If PlanoConta1 <> "" And PlanoConta2 <> "" Then
                If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 1", PlanoConta1)
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 2", PlanoConta2)
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 3", PlanoConta3)
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 4", PlanoConta4)
                Else

                End If
            End If
            ' Resets the shared caller tag and plan values so the next dialog, opened from any
            ' screen, does not start with this selection.
            MisaLix.FormChamadaPlanoConta = ""
            PlanoConta1 = ""
            PlanoConta2 = ""
            PlanoConta3 = ""
            PlanoConta4 = ""
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                grdViewLancamento.Focus()
            Else
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reopens the payment-form editor for the credit entry, then returns focus to the entry grid.
    ''' </summary>
    Public Sub AlterarRecebimento()
        Try
            AbreFormFormasPagamento(False, SetorFinanceiro.CREDITO)
            grdViewLancamento.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub AlterarBanco()
        Try
            ' Opens bank selection for the credit entry being edited.
            AbreFormBanco(SetorFinanceiro.CREDITO)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub AlterarPlanoConta()
        Try
            ' Uses the default revenue plan table because the sector is CREDITO.
            AbreConsultaPlanoConta(SetorFinanceiro.CREDITO)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused payment entry of the current budget. It then reloads the budget and
    ''' recomputes the entered total, so the pending value reflects the deletion.
    ''' </summary>
    Public Sub ExcluirLancamentoFinanceiro()
        Dim LinhaLancamento As DataRow
        Try
            ' Needs at least one grid row and a numeric budget number; otherwise it does nothing.
            If grdViewLancamento.RowCount > 0 And IsNumeric(lblNumeroOrcamento.Text) = True Then
                LinhaLancamento = grdViewLancamento.GetFocusedDataRow
                If IsNothing(LinhaLancamento) = False Then
                    faturamento = Nothing
                    faturamento = New cls_financeiro_faturamento
                    faturamento.IdLojaCadastro = mdllicenca.Idloja
                    faturamento.NumeroOrcamento = lblNumeroOrcamento.Text
                    ' The entry is identified by the hidden "id" column of the focused row,
                    ' together with the store and budget number.
                    faturamento.IdLancamento = LinhaLancamento("id").ToString

                    Try
                        faturamento.ExcluirRecebimentoLancamento()
                        faturamento = Nothing
                        CarregaOrcamentoSelecionado(False)
                        CalculaValorInformadoLancamento()
                    Catch ex As Exception
                        faturamento = Nothing
                        MsgBox(ex.Message)
                        Exit Sub
                    End Try
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates the budget and all payment entries, asks for confirmation, then closes the budget
    ''' through cls_financeiro_faturamento. It stops at the first failed check.
    ''' </summary>
    Public Sub FinalizarOrcamento()
        Try
            Dim i As Integer

            If IsNumeric(lblNumeroOrcamento.Text) = False Then
                Exit Sub
            End If

            If IsNumeric(lblValorPendente.Text) = False Then
                MsgBox("Não foi possível selecionar o valor pendente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' The entries must cover the total exactly. A pending value of "0,00" passes; "10,50"
            ' cancels.
            If CDec(lblValorPendente.Text) <> 0 Then
                MsgBox("Valor pendente diferente do total do orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' A non-numeric maintenance value is reset to "0,00" so the CDbl conversion below
            ' cannot throw.
            If IsNumeric(lblValorManutencao.Text) = False Then
                lblValorManutencao.Text = "0,00"
            End If

            ' A budget with no entries may be finished only when it has a positive maintenance
            ' value. For example, zero rows with maintenance 150,00 passes, but zero rows with
            ' 0,00 is rejected.
            If grdViewLancamento.RowCount = 0 And CDbl(lblValorManutencao.Text) <= 0 Then
                MsgBox("Não existe nenhuma forma de pagamento lançada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsDate(dtpDataCompetencia.EditValue) = False Then
                MsgBox("Data de competência inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Each entry needs a numeric, positive gross value and net value, a bank, and plan
            ' levels 1 and 2. IsNumeric is tested before each CDec so the conversion does not
            ' throw.
            For i = 0 To grdViewLancamento.RowCount - 1
                If IsNumeric(grdViewLancamento.GetRowCellValue(i, "Valor Bruto").ToString) = False Then
                    MsgBox("Existe forma de pagamento com valor incorreto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                If CDec(grdViewLancamento.GetRowCellValue(i, "Valor Bruto").ToString) <= 0 Then
                    MsgBox("Existe forma de pagamento com valor incorreto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If IsNumeric(grdViewLancamento.GetRowCellValue(i, "Líquido").ToString) = False Then
                    MsgBox("Existe forma de pagamento com valor incorreto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                If CDec(grdViewLancamento.GetRowCellValue(i, "Líquido").ToString) <= 0 Then
                    MsgBox("Existe forma de pagamento com valor incorreto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If grdViewLancamento.GetRowCellValue(i, "Instituição").ToString = "" Then
                    MsgBox("Existe forma de pagamento com dados incorretos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                If grdViewLancamento.GetRowCellValue(i, "Plano 1").ToString = "" Or
                   grdViewLancamento.GetRowCellValue(i, "Plano 2").ToString = "" Then
                    MsgBox("Existe forma de pagamento com dados incorretos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            Next

            ' DefaultButton2 makes "No" the default, so pressing Enter does not finish the budget.
            If MsgBox("Você confirma a finalização deste orçamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                faturamento = Nothing
                faturamento = New cls_financeiro_faturamento
                faturamento.IdLojaCadastro = mdllicenca.Idloja
                faturamento.NumeroOrcamento = lblNumeroOrcamento.Text

                Try
                    ' Disables the form while the progress bar runs; both the success path and the
                    ' catch turn it back on.
                    Me.Enabled = False
                    utilitarios = Nothing
                    utilitarios = New cls_utilitarios
                    utilitarios.BarraProgressoInicializa(Me)
                    ' The same progress-bar object is passed to the billing class so it can report
                    ' progress during FinalizaOrcamento.
                    faturamento.UtilitariosBarra = utilitarios

                    ' The competence date chosen on screen becomes the emission date of the
                    ' billing.
                    faturamento.DataEmissao = dtpDataCompetencia.EditValue
                    faturamento.IdLojaCadastro = mdllicenca.Idloja
                    faturamento.FinalizaOrcamento()
                    ' A non-empty CaminhoBoleto means a PDF file was produced; it is shown modally
                    ' before the progress bar closes.
                    If faturamento.CaminhoBoleto <> "" Then
                        frm_pdf_visualizar.pdfView.LoadDocument(faturamento.CaminhoBoleto)
                        frm_pdf_visualizar.ShowDialog()
                    End If
                    utilitarios.BarraProgressoFecha()
                    Me.Enabled = True
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    utilitarios = Nothing
                    faturamento = Nothing
                    ' Reloads the finalized list unfiltered, then clears the form for the next
                    ' budget.
                    CarregaOrcamentoFinalizados(True)
                    CarregaFaturamentoFinalizados()
                    NovoForm()
                Catch ex As Exception
                    Me.Enabled = True
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing
                    faturamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the screen to its starting state: totals set to "0,00", customer data blank,
    ''' competence date set to today, and both detail grids unbound.
    ''' </summary>
    Public Sub NovoForm()
        Try
            txtCriterioOrcamento.Text = ""

            lblValorManutencao.Text = "0,00"
            lblSubTotal.Text = "0,00"
            lblDesconto.Text = "0,00"
            lblAcrescimo.Text = "0,00"
            lblTotal.Text = "0,00"
            lblValorLancado.Text = "0,00"
            lblValorPendente.Text = "0,00"

            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblCnpj.Text = ""
            lblConsultor.Text = ""
            lblRevenda.Text = ""
            txtObservacao.Text = ""

            dtpDataCompetencia.EditValue = Date.Now.Date
            lblNumeroOrcamento.Text = ""

            grdControlLancamento.DataSource = Nothing
            grdControlProdutoOrcamento.DataSource = Nothing

            ' Reloads the lists shown on the start tab and then selects that tab and the search
            ' box, so the user can pick the next budget.
            CarregaOrcamentoFinalizados(True)
            OcultaBotao("Orçamento(s) Finalizado(s)")
            CarregaOrcamentoFaturado(False)
            CarregaProdutoOrcamentoFaturamento()

            TabbedControlGroup1.SelectedTabPage = LayoutControlGroup8
            Aba_Realizados.Show()
            txtCriterioOrcamento.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads budgets in FINALIZADO situation into the budget grid. When acessoForm is True, no
    ''' filter is applied; otherwise the search option and criterion become the filter.
    ''' </summary>
    Public Sub CarregaOrcamentoFinalizados(Optional ByVal acessoForm As Boolean = False)
        Try
            orcamento = Nothing
            orcamento = New cls_orcamento
            Try
                orcamento.IdLojaCadastro = mdllicenca.Idloja
                ' An empty OpcaoProcura is used throughout as "no filter".
                If acessoForm = True Then
                    orcamento.OpcaoProcura = ""
                Else
                    Select Case (cmbOpcaoProcuraOrcamento.Text)
                        ' For text options, an empty criterion jumps past the assignments below,
                        ' so OpcaoProcura stays "" and the list loads unfiltered. For example,
                        ' "Consultor" with a blank box lists every finalized budget.
                        Case "Nome Fantasia", "Razão Social", "Consultor"
                            If txtCriterioOrcamento.Text = "" Then
                                orcamento.OpcaoProcura = ""
                                GoTo CarregaGrid
                            End If

                        Case "Nº Orçamento"
                            If txtCriterioOrcamento.Text = "" Then
                                orcamento.OpcaoProcura = ""
                                GoTo CarregaGrid
                            End If
                            ' A non-blank budget-number search must be numeric; the user is sent
                            ' back to the box.
                            If IsNumeric(txtCriterioOrcamento.Text) = False Then
                                MsgBox("Necessário informar o numero do orçamento,operação cancelada!", MsgBoxStyle.Critical)
                                txtCriterioOrcamento.Focus()
                                Exit Sub
                            End If
                        ' Both dates must be valid and the initial date may not be after the final
                        ' one. The range is set on the object, and the option and criterion lines
                        ' after the Select still run.
                        Case "Data Operação"
                            If IsDate(dtpInicialOrcamento.EditValue) = False Then
                                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                                dtpInicialOrcamento.Focus()
                                Exit Sub
                            End If
                            If IsDate(dtpFinalOrcamento.EditValue) = False Then
                                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                                dtpFinalOrcamento.Focus()
                                Exit Sub
                            End If
                            If CDate(dtpInicialOrcamento.EditValue) > CDate(dtpFinalOrcamento.EditValue) Then
                                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                dtpInicialOrcamento.Focus()
                                Exit Sub
                            End If
                            orcamento.DataInicial = dtpInicialOrcamento.EditValue
                            orcamento.DataFinal = dtpFinalOrcamento.EditValue
                        Case "Data Competência"
                            If IsDate(dtpInicialOrcamento.EditValue) = False Then
                                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                                dtpInicialOrcamento.Focus()
                                Exit Sub
                            End If
                            If IsDate(dtpFinalOrcamento.EditValue) = False Then
                                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                                dtpFinalOrcamento.Focus()
                                Exit Sub
                            End If
                            If CDate(dtpInicialOrcamento.EditValue) > CDate(dtpFinalOrcamento.EditValue) Then
                                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                dtpInicialOrcamento.Focus()
                                Exit Sub
                            End If
                            orcamento.DataInicial = dtpInicialOrcamento.EditValue
                            orcamento.DataFinal = dtpFinalOrcamento.EditValue
                        ' Any option not listed here, or a non-blank criterion, falls through and
                        ' is used as given.
                        Case "Cpf/Cnpj"
                            If txtCriterioOrcamento.Text = "" Then
                                orcamento.OpcaoProcura = ""
                                GoTo CarregaGrid
                            End If
                    End Select
                    orcamento.CriterioProcura = txtCriterioOrcamento.Text
                    orcamento.OpcaoProcura = cmbOpcaoProcuraOrcamento.Text
                End If
CarregaGrid:
                ' Also fits the column widths and refreshes the product grid for the new list.
                grdControlOrcamentos.DataSource = orcamento.CarregaOrcamentoFinalizado(OrcamentoSituacao.FINALIZADO)
                grdViewOrcamentos.BestFitColumns()
                CarregaProdutoOrcamento()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub CarregaFaturamentoFinalizados()

    End Sub
    ''' <summary>
    ''' Cancels the current budget through the orcamento object held by the billing class, after a
    ''' confirmation whose default answer is "No".
    ''' </summary>
    Public Sub CancelaOrcamento()
        Try
            If IsNumeric(lblNumeroOrcamento.Text) = False Then Exit Sub
            If MsgBox("Você confirma o cancelamento deste orçamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                faturamento = Nothing
                faturamento = New cls_financeiro_faturamento
                ' Store and budget number are set on the inner orcamento object, which performs
                ' the cancellation itself.
                faturamento.orcamento.IdLojaCadastro = mdllicenca.Idloja
                faturamento.orcamento.NumeroOrcamento = lblNumeroOrcamento.Text
                faturamento.orcamento.CancelaOrcamento()
                faturamento = Nothing
                MsgBox("Orçamento cancelado com sucesso!", MsgBoxStyle.Information, "Gw")
                ' Called without acessoForm, so the current search option and criterion are
                ' applied before NovoForm resets the screen.
                CarregaOrcamentoFinalizados()
                CarregaFaturamentoFinalizados()
                NovoForm()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
