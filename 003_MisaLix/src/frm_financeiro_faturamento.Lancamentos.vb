' Loads a selected budget into the posting tab, recalculates and saves the focused posting row,
' and lets the user choose a receipt method or bank for that row. Form-level fields carry state
' between methods: faturamento holds the billing object, lblNumeroOrcamento marks which budget is
' being posted, and IdFormaRecebimento carries the value chosen in the selection dialogs.
' CarregaOrcamentoSelecionado fills the posting grid and the total labels.
' CalculaValorInformadoLancamento recomputes a row, saves it with GravaPreLancanmento and
' refreshes the totals. The dialog methods write into the focused row and then call one or both of
' the other two.
Imports MisaLix.ClasseDados
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports MisaLix.Formularios.cls_servico_os
Imports MisaLix.Formularios.clsServicoROS

Partial Public Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    '_________________________________________________________________________________________ LANCAMENTOS _______________________________________________________________________________

    Public Sub CarregaOrcamentoSelecionado(Optional ByVal checarNumero As Boolean = True)
        ' The outer Try only logs through GravaErroGeral, while the inner Try shows load failures
        ' to the user.
        Try

            ' A numeric label means a budget is already open for posting, so a fresh pick is
            ' refused. Reloads pass False to skip this check and keep the current number.
            If checarNumero Then
                If IsNumeric(Me.lblNumeroOrcamento.Text) Then
                    MsgBox("Já existe um orçamento em lançamento,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                    Exit Sub
                End If
            End If

            If Me.grdViewOrcamentos.RowCount <= 0 Then
                Exit Sub
            End If

            ' The budget number comes from the focused row of the budgets grid, not from a
            ' parameter. Nothing focused means nothing to load.
            Dim rgEncontrado As DataRow = Me.grdViewOrcamentos.GetFocusedDataRow()
            If IsNothing(rgEncontrado) Then Exit Sub
            ' A new billing object is built on every load, so no totals or fields carry over from
            ' a previously loaded budget.
            faturamento = Nothing
            faturamento = New cls_financeiro_faturamento

            faturamento.IdLojaCadastro = Idloja

            ' With checarNumero True, the number is taken from the grid and also written to the
            ' label, which later calls treat as the current budget. With False, the label's
            ' existing number is reused. This is how AbreFormFormasPagamento reloads the same
            ' budget after adding a line.
            If checarNumero Then
                faturamento.NumeroOrcamento = rgEncontrado("numero_orcamento").ToString
                Me.lblNumeroOrcamento.Text = rgEncontrado("numero_orcamento").ToString

            Else
                faturamento.NumeroOrcamento = Me.lblNumeroOrcamento.Text
            End If


            Try
                ' The listing call runs first. The budget, client and total values read below come
                ' from faturamento after that call.
                Me.grdControlLancamento.DataSource = faturamento.CarregaListagemPagamentoFaturamento()
                Me.grdViewLancamento.BestFitColumns()

                Me.lblValorManutencao.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.ObterTotalManutencaoGwOrcamento(True))
                Me.lblSubTotal.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Subtotal)
                Me.lblDesconto.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Desconto)
                Me.lblAcrescimo.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Acrescimo)
                Me.lblTotal.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.TotalGeral)
                Me.lblValorLancado.Text = FormataMoedaBrasil2CasasDecimais(faturamento.TotalLancado)
                Me.lblValorPendente.Text = FormataMoedaBrasil2CasasDecimais(faturamento.TotalPendente)

                Me.lblFantasia.Text = faturamento.orcamento.Cliente.NomeFantasia
                Me.lblRazao.Text = faturamento.orcamento.Cliente.SobrenomeRazaoSocial
                Me.lblCnpj.Text = faturamento.orcamento.Cliente.CPFCNPJ
                Me.lblConsultor.Text = faturamento.orcamento.Cliente.NomeVendedor
                Me.lblRevenda.Text = faturamento.orcamento.Cliente.FantasiaRevenda

                Me.txtObservacao.Text = faturamento.orcamento.ObsFinanceira
                Me.dtpDataCompetencia.EditValue = faturamento.orcamento.DataCompetencia

                ' The object is released once the labels are filled. Later calls such as
                ' CalculaValorInformadoLancamento therefore find it Nothing and build their own.
                faturamento = Nothing
                Me.Aba_Lancamento.Show()

            Catch ex As Exception
                faturamento = Nothing
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Recomputes the focused posting row and derives its receipt date. It then saves the row and
    ''' reloads the totals so the labels match what was stored.
    ''' </summary>
    Public Sub CalculaValorInformadoLancamento()

        Try

            If Me.grdViewLancamento.RowCount <= 0 Then
                Exit Sub
            End If

            ' Each amount column is read only if numeric. Blank or invalid cells leave the value
            ' at 0 rather than raising a conversion error.
            Dim rgEncontrado As DataRow = Me.grdViewLancamento.GetFocusedDataRow()
            If IsNothing(rgEncontrado) Then Exit Sub
            Dim vlrBruto As Double = 0
            Dim acrescimo As Double = 0
            Dim desconto As Double = 0
            Dim liquido As Double = 0
            Dim porcentagem As Double = 0
            Dim dia_vencimento As String = ""

            If IsNumeric(rgEncontrado("Valor Bruto").ToString) Then

                vlrBruto = rgEncontrado("Valor Bruto").ToString
            End If

            If IsNumeric(rgEncontrado("Desconto").ToString) Then
                desconto = rgEncontrado("Desconto").ToString
            End If
            If IsNumeric(rgEncontrado("Acrêscimo").ToString) Then
                acrescimo = rgEncontrado("Acrêscimo").ToString
            End If
            If IsNumeric(rgEncontrado("Taxa%").ToString) Then
                porcentagem = rgEncontrado("Taxa%").ToString
            End If

            ' The Desconto read from the grid is overwritten here: the discount always comes from
            ' Valor Bruto and Taxa%. Example: with a bruto of 100, an acréscimo of 5 and a
            ' computed desconto of 3, Líquido becomes 100 + 5 - 3 = 102.
            desconto = Convert.ToDouble(CalculaPorcentagemValorReal(vlrBruto, porcentagem))
            liquido = vlrBruto + acrescimo - desconto
            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Desconto", desconto)
            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Líquido", liquido)

            ' A positive Dias Rec. count replaces Data Recebimento with a date computed from Data
            ' Emissão. A count of zero or a non-number keeps whatever date the row already has.
            If IsNumeric(rgEncontrado("Dias Rec.").ToString) Then
                If rgEncontrado("Dias Rec.").ToString > 0 Then
                    utilitarios = Nothing
                    utilitarios = New cls_utilitarios
                    dia_vencimento = utilitarios.CalculaDiaVencimento(rgEncontrado("Data Emissão").ToString, rgEncontrado("Dias Rec.").ToString, True, True)
                    Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Data Recebimento", dia_vencimento)
                End If
            End If

            ' An invalid receipt date resets the cell to Data Emissão and stops before anything is
            ' saved. The user must run the step again to post the row.
            If Not IsDate(rgEncontrado("Data Recebimento").ToString) Then
                ParaEventoGridLancamento = False
                Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Data Recebimento", rgEncontrado("Data Emissão").ToString)
                MsgBox("Data de Recebimento inválida,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                Exit Sub
            Else

                Me.grdViewLancamento.BestFitColumns()
            End If

            ' The existing billing object is reused if present; otherwise a new one is created.
            ' Either way, the store id and budget number are set from the form.
            If IsNothing(faturamento) Then faturamento = New cls_financeiro_faturamento
            faturamento.IdLojaCadastro = Idloja
            faturamento.NumeroOrcamento = Me.lblNumeroOrcamento.Text
            faturamento.Acrescimo = acrescimo
            faturamento.IdLancamento = rgEncontrado("Id").ToString
            faturamento.NomeBanco = rgEncontrado("Instituição").ToString
            faturamento.DataEmissao = rgEncontrado("Data Emissão").ToString

            ' The due date falls back to the emission date when the receipt cell is not a valid
            ' date.
            faturamento.Vencimento = IIf(IsDate(rgEncontrado("Data Recebimento").ToString), rgEncontrado("Data Recebimento").ToString, rgEncontrado("Data Emissão").ToString)

            ' This repeats the Dias Rec. calculation so Vencimento follows the same rule as the
            ' grid cell. Rows whose Espécie is exactly "TICKET" instead use the ticket-specific
            ' calculation, which also takes the Forma Recebimento text.
            If IsNumeric(rgEncontrado("Dias Rec.").ToString) Then
                If rgEncontrado("Dias Rec.").ToString > 0 Then
                    utilitarios = Nothing
                    utilitarios = New cls_utilitarios
                    faturamento.Vencimento = utilitarios.CalculaDiaVencimento(faturamento.DataEmissao, rgEncontrado("Dias Rec.").ToString, True, True)
                    If rgEncontrado("Espécie").ToString = "TICKET" Then
                        faturamento.Vencimento = utilitarios.CalculaDiaRecebimentoTicket(rgEncontrado("Forma Recebimento").ToString, faturamento.DataEmissao, True, rgEncontrado("Dias Rec.").ToString)
                    End If
                End If
            End If


            ' The grid is updated with the final due date, so it shows the same value that is
            ' about to be saved.
            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Data Recebimento", faturamento.Vencimento)

            faturamento.Desconto = desconto
            faturamento.DescricaoFormaPagamento = rgEncontrado("Forma Recebimento").ToString
            faturamento.TipoFormaPagamento = rgEncontrado("Espécie").ToString
            faturamento.IdBanco = rgEncontrado("id Banco").ToString
            faturamento.IdLancamento = rgEncontrado("Id").ToString
            ' Líquido is read back from the row, so it holds the value written to that cell
            ' earlier in this method.
            faturamento.Liquido = rgEncontrado("Líquido").ToString
            faturamento.ObservacaoConta = rgEncontrado("Observação").ToString
            faturamento.Plano1 = rgEncontrado("Plano 1").ToString
            faturamento.Plano2 = rgEncontrado("Plano 2").ToString
            faturamento.Plano3 = rgEncontrado("Plano 3").ToString
            faturamento.Plano4 = rgEncontrado("Plano 4").ToString
            faturamento.ValorBruto = rgEncontrado("Valor Bruto").ToString


            Try

                ' After saving, both totals are zeroed before the listing is reloaded. The lançado
                ' and pendente labels then show only what the reload produced.
                faturamento.GravaPreLancanmento()
                faturamento.TotalLancado = 0
                faturamento.TotalPendente = 0

                faturamento.CarregaListagemPagamentoFaturamento()

                Me.lblValorManutencao.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.ObterTotalManutencaoGwOrcamento(True))
                Me.lblSubTotal.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Subtotal)
                Me.lblDesconto.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Desconto)
                Me.lblAcrescimo.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.Acrescimo)
                Me.lblTotal.Text = FormataMoedaBrasil2CasasDecimais(faturamento.orcamento.TotalGeral)
                Me.lblValorLancado.Text = FormataMoedaBrasil2CasasDecimais(faturamento.TotalLancado)
                Me.lblValorPendente.Text = FormataMoedaBrasil2CasasDecimais(faturamento.TotalPendente)


            Catch ex As Exception
                ' The grid event flag is cleared on both the failure and success paths once the
                ' save has been attempted.
                ParaEventoGridLancamento = False
                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                Exit Sub
            End Try

            ParaEventoGridLancamento = False


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Opens the receipt-method selector. It either applies the chosen method to the focused
    ''' posting row or adds a new zero-value posting line to the current budget.
    ''' </summary>
    Public Sub AbreFormFormasPagamento(ByVal NovaFormaRecebimento As Boolean, ByVal SetorFinanceiroSelecao As SetorFinanceiro)

        Try

            ParaEventoGridLancamentoPagamentos = False

            ParaEventoGridLancamentoPagamentos = False

            ' Editing an existing credit row needs at least one row in the grid. Adding a new
            ' method needs a numeric, positive budget number in the label.
            If NovaFormaRecebimento = False Then
                If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                    If Me.grdViewLancamento.RowCount <= 0 Then
                        Exit Sub
                    End If
                End If
            Else

                If Not IsNumeric(Me.lblNumeroOrcamento.Text) Then
                    Exit Sub
                ElseIf CDbl(Me.lblNumeroOrcamento.Text) <= 0 Then
                    Exit Sub
                End If

            End If


            ' IdFormaRecebimento is cleared before the modal opens and read back afterwards. If it
            ' is still not numeric after the dialog closes, nothing was chosen and the method does
            ' nothing. FormularioSolicitadoPadrao carries the calling context to the dialog.
            IdFormaRecebimento = ""
            FormularioSolicitadoPadrao = "FINANCEIRO CONCILIACAO FATURAMENTO"
            frm_selecao_formas_recebimento.ShowDialog()

            If IsNumeric(IdFormaRecebimento) Then

                FormaRecebimento = Nothing
                FormaRecebimento = New cls_cadastro_formas_recebimento

                FormaRecebimento.IdLojaCadastro = Idloja
                FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                FormaRecebimento.CarregaVariaveisFormaRecebimento(False)

                ' An empty description after loading is treated as the chosen method not being
                ' found.
                If Not FormaRecebimento.DescricaoFormaRecebimento = "" Then

                    If NovaFormaRecebimento = False And SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then


                        ' Copies the method's kind, fee rate, day and bank fields into the focused
                        ' row. It then calls CalculaValorInformadoLancamento, which recomputes the
                        ' discount and dates from the new Taxa% and Dias Rec. values and saves the
                        ' row.
                        Dim rgEncontrado As DataRow = Me.grdViewLancamento.GetFocusedDataRow()
                        If Not IsNothing(rgEncontrado) Then
                            FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Id Credor/Devedor", IdFormaRecebimento)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Forma Recebimento", FormaRecebimento.DescricaoFormaRecebimento)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Espécie", FormaRecebimento.TipoFormaRecebimento)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Taxa%", FormaRecebimento.TaxaDesconto)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Dia Depósito", FormaRecebimento.DiaSemanaTicket)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Dias Rec.", FormaRecebimento.DiasRecebimentos)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "id Banco", FormaRecebimento.IdBanco)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Instituição", FormaRecebimento.Banco)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Plano 1", FormaRecebimento.Plano1)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Plano 2", FormaRecebimento.Plano2)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Plano 3", FormaRecebimento.Plano3)
                            Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Plano 4", FormaRecebimento.Plano4)
                            Me.CalculaValorInformadoLancamento()
                            Me.grdViewLancamento.Focus()
                        End If

                    ElseIf NovaFormaRecebimento = True And SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then

                        If Not IsNumeric(Me.lblNumeroOrcamento.Text) Then
                            Exit Sub
                        End If

                        ' A new line starts with every amount at zero. The user fills in the value
                        ' afterwards in the grid.
                        faturamento = Nothing
                        faturamento = New cls_financeiro_faturamento
                        faturamento.IdLojaCadastro = Idloja
                        faturamento.NumeroOrcamento = Me.lblNumeroOrcamento.Text
                        faturamento.DescricaoFormaPagamento = FormaRecebimento.DescricaoFormaRecebimento
                        faturamento.TipoFormaPagamento = FormaRecebimento.TipoFormaRecebimento
                        faturamento.ValorBruto = 0
                        faturamento.Desconto = 0
                        faturamento.Acrescimo = 0
                        faturamento.Liquido = 0

                        faturamento.orcamento.IdLojaCadastro = Idloja
                        faturamento.orcamento.NumeroOrcamento = Me.lblNumeroOrcamento.Text

                        Try
                            ' The budget is loaded only to get its DataOrcamento, which becomes
                            ' both the emission and due date of the new line. A False result ends
                            ' the method without a message.
                            If faturamento.orcamento.CarregaVariaveisOrcamento(False, False) = False Then
                                Exit Sub
                            End If
                        Catch ex As Exception
                            faturamento = Nothing
                            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                            Exit Sub
                        End Try


                        faturamento.DataEmissao = faturamento.orcamento.DataOrcamento
                        faturamento.Vencimento = faturamento.orcamento.DataOrcamento
                        faturamento.IdBanco = FormaRecebimento.IdBanco
                        faturamento.NomeBanco = FormaRecebimento.Banco
                        faturamento.Plano1 = FormaRecebimento.Plano1
                        faturamento.Plano2 = FormaRecebimento.Plano2
                        faturamento.Plano3 = FormaRecebimento.Plano3
                        faturamento.Plano4 = FormaRecebimento.Plano4
                        ' IdLancamento 0 marks the line as new, unlike the row ids passed when an
                        ' existing row is saved.
                        faturamento.IdLancamento = 0

                        Try
                            faturamento.GravaPreLancanmento()
                            faturamento = Nothing
                            ' After saving, the budget is reloaded while keeping the label's
                            ' number, which skips the "already in posting" check.
                            ' CalculaValorInformadoLancamento then recomputes and saves whichever
                            ' row ends up focused after the reload.
                            Me.CarregaOrcamentoSelecionado(False)
                            CalculaValorInformadoLancamento()
                        Catch ex As Exception
                            faturamento = Nothing
                            MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                            Exit Sub
                        End Try


                    ElseIf NovaFormaRecebimento = False And SetorFinanceiroSelecao = SetorFinanceiro.DEBITO Then
                    End If

                End If

            End If

            ' The shared selection value is cleared again so a later dialog does not see this
            ' selection.
            IdFormaRecebimento = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the bank selector and writes the chosen bank into the focused posting row. Only the
    ''' credit sector has this behaviour.
    ''' </summary>
    Public Sub AbreFormBanco(ByVal SetorFinanceiroSelecao As SetorFinanceiro)
        Try
            ParaEventoGridLancamentoPagamentos = False
            ParaEventoGridLancamentoPagamentos = False

            Dim rgEncontrado As DataRow = Nothing
            ' A row is fetched only for CREDITO. Any other sector leaves rgEncontrado as Nothing,
            ' so the method returns before the dialog opens.
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                If Me.grdViewLancamento.RowCount <= 0 Then
                    Exit Sub
                End If

                rgEncontrado = Me.grdViewLancamento.GetFocusedDataRow()
            Else
            End If

            If IsNothing(rgEncontrado) Then
                Exit Sub
            End If

            ' The bank dialog uses the same IdFormaRecebimento field as the receipt-method dialog.
            ' Here it carries the chosen bank's internal code.
            IdFormaRecebimento = ""
            FormularioSolicitadoPadrao = "FINANCEIRO CONCILIACAO FATURAMENTO"
            frm_selecao_banco.ShowDialog()

            If IsNumeric(IdFormaRecebimento) Then

                Banco = Nothing
                Banco = New cls_cadastro_bancos

                Banco.IdLojaCadastro = Idloja
                Banco.CodigoBancoInterno = IdFormaRecebimento

                Banco.ConsultaBanco()

                ' An empty NomeInstituicao after ConsultaBanco means the code matched no bank, so
                ' the row is left unchanged.
                If Not Banco.NomeInstituicao = "" Then
                    If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                        Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "id Banco", IdFormaRecebimento)
                        Me.grdViewLancamento.SetRowCellValue(Me.grdViewLancamento.FocusedRowHandle, "Instituição", Banco.NomeInstituicao)

                    Else
                    End If

                End If

            End If

            ' The shared code and the Banco object are cleared after use. Focus returns to the
            ' posting grid only in the credit case.
            IdFormaRecebimento = ""
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                Me.grdViewLancamento.Focus()
            Else
            End If
            Banco = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
