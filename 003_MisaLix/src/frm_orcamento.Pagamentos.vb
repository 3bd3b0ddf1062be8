' Handles the payment tab of a quote on this form. It lists the registered payment methods,
' suggests a payment amount from a percentage or an installment count, and saves the checked
' payment line for the focused method. It also deletes launched lines, refreshes the quote,
' launched and pending totals, and loads the confirmation data and the delivery agenda. The
' routines that call the database create the shared `orcamento` (or `formaPagamento`) field when
' it is Nothing, set the store id and quote number, make their calls, and set the field back to
' Nothing on success and on failure. After a save or a delete, the order is: reload the launched
' list, recompute the totals, then clear the input fields, so the pending label is current before
' the next check.
Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PAGAMENTO"
    ''' <summary>
    ''' Checks the input, then saves one payment line. The upper limit comes from
    ''' lblTotalPagamentoPendente, so CarregaDadosOrcamentoNegociacao must have filled that label
    ''' first.
    ''' </summary>
    Sub GravaFormaPagamento()

        Try

            If Not IsNumeric(lblNumeroOrcamento.Text) Then Exit Sub
            ' Saving is allowed only while the finalize button is enabled; otherwise the routine
            ' returns without a message.
            If Not btnFinalizarOrcamento.Enabled Then Exit Sub

            If grdViewPagamentos.RowCount <= 0 Then

                MsgBox("Necessário selecionar a forma de pagamento,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            Dim linha As DataRow

            ' The focused row of the payment-methods grid supplies the "Descrição" and "Tipo"
            ' stored with the payment.
            linha = grdViewPagamentos.GetFocusedDataRow

            If IsNothing(linha) Then
                Exit Sub
            End If

            ' A blank or non-numeric value defaults to the whole pending amount, so pending 150,00
            ' becomes a payment of 150,00.
            If Not IsNumeric(txtValorPagamento.Text) Then txtValorPagamento.Text = lblTotalPagamentoPendente.Text

            If CDec(txtValorPagamento.Text) <= 0 Then
                MsgBox("Necessário informar o valor do pagamento,operação cancelada!", vbCritical, "Gw")
                txtValorPagamento.Focus()
                Exit Sub
            End If

            ' Only amounts above the pending total are rejected; an equal amount passes, so one
            ' payment can settle the rest.
            If CDec(txtValorPagamento.Text) > CDec(lblTotalPagamentoPendente.Text) Then
                MsgBox("Valor informado superior ao total pendente,operação cancelada!", vbCritical, "Gw")
                txtValorPagamento.Focus()
                Exit Sub
            End If

            ' Only the "Parcela" factor requires the count field; for other factors a non-numeric
            ' count is stored as 0 in Porcentagem below.
            If cmbFatorPagamento.Text = "Parcela" Then
                If Not IsNumeric(txtPorcentagemPagamento.Text) Then
                    MsgBox("Necessário informar a quantidade de parcela(s),operação cancelada!", vbCritical, "Gw")
                    txtPorcentagemPagamento.Focus()
                    Exit Sub
                End If
            End If

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            orcamento.Pagamento.IdLojaCadastro = Idloja
            orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)
            orcamento.Pagamento.DescricaoPagamento = linha.Item("Descrição").ToString
            orcamento.Pagamento.TipoPagamento = linha.Item("Tipo").ToString
            orcamento.Pagamento.Valor = CDec(txtValorPagamento.Text)
            orcamento.Pagamento.Porcentagem = CDec(IIf(IsNumeric(txtPorcentagemPagamento.Text), txtPorcentagemPagamento.Text, 0))
            orcamento.Pagamento.FatorPagamento = cmbFatorPagamento.Text
            orcamento.Pagamento.DataBase = CDate(lblDataOrcamento.Text)
            orcamento.Pagamento.ObsPagamento = txtObsPagamento.Text
            orcamento.Pagamento.ValorPendente = CDec(lblTotalPagamentoPendente.Text)
            orcamento.TabelaPreco = lblTabela.Text

            Try

                orcamento.Pagamento.GravaPagamento()
                ' The field is reset before the refresh calls, so each of them builds a fresh
                ' instance instead of reusing this one with its payment values already set.
                orcamento = Nothing

                CarregaListegamPagamentoLancado()
                CarregaDadosOrcamentoNegociacao()
                LimpaCamposLancamentoPagamento()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception

            ' The outer handler logs through GravaErroGeral, while the inner handlers show the
            ' exception message to the user.
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Fills the total, launched and pending labels from the database. For example, a quote total
    ''' of 1.000,00 with 400,00 launched gives a pending amount of 600,00.
    ''' </summary>
    Sub CarregaDadosOrcamentoNegociacao() 'CARREGAR AS INFORMACOES FINANCEIRO DA ABA PAGAMENTO
        Try


            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                ' Without a quote number there is nothing to total, so the launch tab is shown
                ' instead.
                Aba_Lancamento.Show()
                Exit Sub
            End If

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            Try

                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                orcamento.Pagamento.IdLojaCadastro = Idloja
                orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                orcamento.ObterTotalOrcamento()

                lblTotalOrcamentoPagamento.Text = FormataMoedaBrasil2CasasDecimais(orcamento.TotalGeral)

                lblTotalPagamentoLancado.Text = FormataMoedaBrasil2CasasDecimais(orcamento.Pagamento.ObterTotalPagamentoLancado())

                ' The launched amount is read back from the formatted label text with CDec, not
                ' from the method's return value, so that text must convert back to a number.
                lblTotalPagamentoPendente.Text = FormataMoedaBrasil2CasasDecimais(orcamento.TotalGeral - CDec(lblTotalPagamentoLancado.Text))

                'VERIFICA SE A LICENCA GW ESTA SELECIONADA PARA GERAR A MANUTENCAO
                If ConfiguracaoSistema.DadosGw.LicencaControleGw Then
                    ' The maintenance label is updated only when the license flag is on; otherwise
                    ' it keeps its previous text.
                    lblValorManutencao.Text = FormataMoedaBrasil2CasasDecimais(orcamento.ObterTotalManutencaoGwOrcamento(True))
                End If

                If grdViewPagamentos.RowCount > 0 Then grdViewPagamentos.Focus()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Fills the value field from the pending total. The branch follows the caption that
    ''' RegraSelecaoFatorNegociacao last set on lciCampoPorcentagemPagamento.
    ''' </summary>
    Sub CalculaValorPagamentoLancamento()

        Try

            Dim ValorPendente = CDec(IIf(IsNumeric(lblTotalPagamentoPendente.Text), lblTotalPagamentoPendente.Text, 0))

            If lciCampoPorcentagemPagamento.Text = "Porcentagem %" Then 'VERIFICAR SE O FATOR ESTÁ POR PORCENTAGEM

                Dim porcentagem = CDec(IIf(IsNumeric(txtPorcentagemPagamento.Text), txtPorcentagemPagamento.Text, 0))

                ' A result of zero or less clears the field, so the save then falls back to the
                ' full pending amount.
                Dim Resultado = CalculaPorcentagemValorReal(ValorPendente, porcentagem)

                If Resultado > 0 Then
                    txtValorPagamento.Text = FormataMoedaBrasil2CasasDecimais(Resultado)
                Else
                    txtValorPagamento.Text = ""
                End If

            Else  'FATOR PARCELA OU DIA

                ' Divides the pending total by the count, for example 600 / 4 = 150, or 1000 / 3
                ' shown with four decimals as 333,3333. A zero or non-numeric count clears the
                ' field, which avoids dividing by zero.
                Dim UnidadeParcela = CDbl(IIf(IsNumeric(txtPorcentagemPagamento.Text), txtPorcentagemPagamento.Text, 0))

                If UnidadeParcela > 0 And ValorPendente > 0 Then
                    txtValorPagamento.Text = FormataMoedaBrasil4CasasDecimais(ValorPendente / UnidadeParcela)
                Else
                    txtValorPagamento.Text = ""
                End If

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Sets which field the user types into. With "R$" the value is typed directly. With "%" and
    ''' "Parcela" the value is computed, the count field is enabled and the caption is switched to
    ''' steer CalculaValorPagamentoLancamento. Any other text changes nothing.
    ''' </summary>
    Sub RegraSelecaoFatorNegociacao()

        Try

            Select Case cmbFatorPagamento.Text

                Case "R$"
                    txtValorPagamento.Enabled = True
                    txtPorcentagemPagamento.Text = ""
                    txtPorcentagemPagamento.Enabled = False

                Case "%"
                    'PORCENTAGEM DESBRADO NO VALOR
                    txtValorPagamento.Enabled = False
                    txtPorcentagemPagamento.Text = ""
                    txtPorcentagemPagamento.Enabled = True

                    lciCampoPorcentagemPagamento.Text = "Porcentagem %"

                Case "Parcela"
                    txtValorPagamento.Enabled = False
                    txtPorcentagemPagamento.Text = ""
                    txtPorcentagemPagamento.Enabled = True

                    lciCampoPorcentagemPagamento.Text = "Parcela"

            End Select

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Sub LimpaCamposLancamentoPagamento()

        Try

            txtObsPagamento.Text = ""
            txtValorPagamento.Text = ""
            txtPorcentagemPagamento.Text = ""

            ' Focus goes to the percentage field only for the "%" factor.
            If cmbFatorPagamento.Text = "%" Then
                txtPorcentagemPagamento.Focus()
            Else
                txtValorPagamento.Focus()
            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Binds the launched-payments grid for the current quote; when the quote number is not
    ''' numeric, the grid is left as it is.
    ''' </summary>
    Sub CarregaListegamPagamentoLancado()

        Try

            If IsNumeric(lblNumeroOrcamento.Text) Then

                If IsNothing(orcamento) Then orcamento = New cls_orcamento

                orcamento.Pagamento.IdLojaCadastro = Idloja
                orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                Try

                    grdControlPagamentosLancados.DataSource = orcamento.Pagamento.CarregaListaPagamentoLancado(False)
                    grdViewPagamentosLancados.BestFitColumns()

                    orcamento = Nothing

                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                orcamento = Nothing


            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Loads the registered payment methods for the store and focuses the first row whose
    ''' description is exactly "DINHEIRO", so a save without user selection uses that method.
    ''' </summary>
    Sub CarregaFormaPagamentoCadastradas()

        Dim i As Integer

        Try

            If IsNothing(formaPagamento) Then formaPagamento = New cls_cadastro_formas_recebimento
            Try

                formaPagamento.IdLojaCadastro = Idloja
                grdControlPagamentos.DataSource = formaPagamento.CarregaInformacaoGrid
                grdViewPagamentos.BestFitColumns()

                ' If no row matches, the focused row stays wherever the grid placed it after
                ' binding.
                For i = 0 To grdViewPagamentos.RowCount - 1

                    If grdViewPagamentos.GetRowCellValue(i, "Descrição").ToString = "DINHEIRO" Then
                        grdViewPagamentos.FocusedRowHandle = i : Exit For

                    End If

                Next

            Catch ex As Exception
                formaPagamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            formaPagamento = Nothing


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Deletes the focused launched payment. This needs a numeric quote number, at least one row, a
    ''' focused row and a Yes answer; vbDefaultButton2 makes No the default button.
    ''' </summary>
    Sub ExcluiPagamentoLancado()

        Dim resposta As Integer

        Try

            If IsNumeric(lblNumeroOrcamento.Text) And grdViewPagamentosLancados.RowCount > 0 Then

                Dim linha As DataRow

                linha = grdViewPagamentosLancados.GetFocusedDataRow

                If Not IsNothing(linha) Then

                    resposta = MsgBox("Você confirma a exclusão deste pagamento?", vbYesNo + vbDefaultButton2, "Gw")

                    If resposta = vbYes Then

                        If IsNothing(orcamento) Then orcamento = New cls_orcamento

                        orcamento.Pagamento.IdLojaCadastro = Idloja
                        ' The row's "id" column identifies which launched entry the class removes.
                        orcamento.Pagamento.IdLancamento = linha.Item("id").ToString
                        orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                        Try
                            ' A delete is followed by the same refresh order as a save, so the
                            ' pending total rises again by the removed amount.
                            orcamento.Pagamento.ExcluiPagametoLancado()
                            orcamento = Nothing

                            CarregaListegamPagamentoLancado()
                            CarregaDadosOrcamentoNegociacao()
                            LimpaCamposLancamentoPagamento()

                        Catch ex As Exception
                            orcamento = Nothing
                            MsgBox(ex.Message, vbCritical, "Gw")
                            Exit Sub
                        End Try

                        orcamento = Nothing

                    End If

                End If

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Loads the quote totals through ObterTotalOrcamento, with the same guard and instance reset
    ''' as CarregaDadosOrcamentoNegociacao.
    ''' </summary>
    Sub CarregaTotaisConfirmacao()

        Try

            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                Aba_Lancamento.Show()
                Exit Sub
            End If

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            orcamento.Pagamento.IdLojaCadastro = Idloja
            orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

            Try

                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)
                orcamento.ObterTotalOrcamento()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Loads the confirmation payment list, then the quote's variables. When
    ''' CarregaVariaveisOrcamento returns True, the competence date picker takes the quote date.
    ''' </summary>
    Sub CarregaDadosConfirmacao()

        Try

            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                Aba_Lancamento.Show()
                Exit Sub
            End If

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            orcamento.Pagamento.IdLojaCadastro = Idloja
            orcamento.Pagamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

            Try

                ' The payment keys are set before this call because it runs before the quote's own
                ' keys are assigned.
                orcamento.Pagamento.CarregaListaPagamentoLancadoConfirmacao()

                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                If orcamento.CarregaVariaveisOrcamento(False, False) Then

                    dtpDataCompetencia.EditValue = orcamento.DataOrcamento

                Else
                    ' On a False result only a message is shown; the date picker keeps its value
                    ' and the instance is still discarded.
                    MsgBox("Não foi possível selecionar os dados do orçamento!", vbCritical, "Gw")

                End If

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Sub GravaPagamentoConfirmacao()


    End Sub
    Sub LimpaCamposLancamentoConfirmacao()

    End Sub
    Sub ExcluiPagamentoConfirmacao()

    End Sub
    Sub SelecionaPagamentoConfirmacao()

    End Sub

    ''' <summary>
    ''' Lists the agenda for the delivery date, keyed by store and date only, not by quote number.
    ''' </summary>
    Sub CarregaAgenda()
        Try

            ' The grid is cleared first, so an invalid date leaves it empty instead of showing a
            ' previous agenda.
            grdControlAgenda.DataSource = Nothing

            If Not IsDate(dtpEntrega.EditValue) Then
                Exit Sub
            End If

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            Try
                orcamento.IdLojaCadastro = Idloja

                orcamento.DataEntrega = CDate(dtpEntrega.EditValue)

                grdControlAgenda.DataSource = orcamento.CarregaAgenda

                grdViewAgenda.BestFitColumns()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other routines, this one always discards any existing instance and builds a new
    ''' one before saving.
    ''' </summary>
    Public Sub GravacaoGeralOrcamento() 'Gravar todos os dados antes de gerar o contrato

        Try

            If IsNumeric(lblNumeroOrcamento.Text) Then

                'SALVAR DADOS DO ORCAMENTO GERADO --------------------------------------

                Try
                    orcamento = Nothing

                    orcamento = New cls_orcamento

                    orcamento.IdLojaCadastro = Idloja
                    orcamento.NumeroOrcamento = CDbl(lblNumeroOrcamento.Text)

                    ' A numeric combo value is used as the maintenance due day, for example "15"
                    ' gives 15; a blank or non-numeric entry gives 10.
                    orcamento.DiaVencimentoManutencaoGw = IIf(IsNumeric(cmbDiaPagamentoGw.Text), cmbDiaPagamentoGw.Text, 10)

                    orcamento.GravaDadosPadraoGw()

                    orcamento = Nothing

                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

            End If


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

End Class
