' Edits the launch rows of the cash reconciliation form. One routine recomputes the discount, net
' value and receipt date of the focused credit row, writes them back into the grid and saves the
' row through a freshly built reconciliation object. Two dialog routines let the user choose a
' receipt form or a bank and copy its attributes into the focused credit or payment row. The
' receipt-form routine can also create a new zero-valued credit entry for the current closing. The
' dialogs hand their choice back through the shared IdFormaRecebimento, which is cleared before
' each dialog and reset afterwards, and the credit paths end by calling the recalculation so each
' change is saved.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress
Imports DevExpress.Office.Utils
Imports DevExpress.Utils




Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'Variaveis do modulo

    Sub CalculaValorInformadoLancamento()
        ' Recalculates and saves the focused credit row. It needs a focused row in both the launch
        ' grid and the closings grid, because the closing row supplies the cash number. It returns
        ' without saving if the receipt date is invalid or earlier than the emission date.
        Try
            ' With And rather than AndAlso both counts are evaluated, and an empty grid in either
            ' view skips everything silently.
            If grdViewLancamento.RowCount > 0 And grdViewFechamentos.RowCount > 0 Then
                Dim LinhaMovimento As DataRow
                Dim LinhaLancamento As DataRow

                LinhaMovimento = grdViewFechamentos.GetFocusedDataRow
                LinhaLancamento = grdViewLancamento.GetFocusedDataRow
                If IsNothing(LinhaLancamento) = False And IsNothing(LinhaMovimento) = False Then
                    Dim ValorBruto As Double = 0
                    Dim ValorAcrescimo As Double = 0
                    Dim ValorDesconto As Double = 0
                    Dim ValorLiquido As Double = 0
                    Dim TaxaCartao As Double = 0
                    Dim DataRecebimento As String = ""


                    ' Cells that are blank or not numeric leave their variable at zero, so a
                    ' missing discount or surcharge counts as 0 in the net value.
                    If IsNumeric(LinhaLancamento("Valor Bruto").ToString) = True Then
                        ValorBruto = LinhaLancamento("Valor Bruto").ToString

                    End If

                    If IsNumeric(LinhaLancamento("Desconto").ToString) = True Then
                        ValorDesconto = LinhaLancamento("Desconto").ToString()
                    End If

                    If IsNumeric(LinhaLancamento("Acrêscimo").ToString) = True Then
                        ValorAcrescimo = LinhaLancamento("Acrêscimo").ToString
                    End If

                    If IsNumeric(LinhaLancamento("Taxa%").ToString) = True Then
                        TaxaCartao = LinhaLancamento("Taxa%").ToString
                    End If

                    ' A positive card rate overrides any typed discount with the value from
                    ' CalculaPorcentagemValorReal. With a rate of 0 the typed discount stays. For
                    ' example, gross 100, surcharge 5, discount 3 and rate 0 give a net of 100 + 5
                    ' - 3 = 102.
                    ValorDesconto = IIf(TaxaCartao > 0, CalculaPorcentagemValorReal(ValorBruto, TaxaCartao), ValorDesconto)
                    ValorLiquido = ValorBruto + ValorAcrescimo - ValorDesconto

                    'Atualiza o grid ja com os valores calculados
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Desconto", ValorDesconto)
                    ' Líquido is read back from this same row when the entry is filled for saving,
                    ' so this write must come before that step.
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Líquido", ValorLiquido)

                    'Calculando Data de Recebimento
                    If IsNumeric(LinhaLancamento("Dias Rec.").ToString) = True Then
                        ' The string is converted implicitly for the comparison. A zero or
                        ' negative day count leaves whatever receipt date the user typed.
                        If LinhaLancamento("Dias Rec.").ToString() > 0 Then
                            DataRecebimento = Utilitarios.CalculaDiaVencimento(LinhaLancamento("Data Emissão").ToString, LinhaLancamento("Dias Rec.").ToString, True, True)

                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Data Recebimento", DataRecebimento)
                        End If
                    End If

                    'Validando Data
                    If IsDate(LinhaLancamento("Data Recebimento").ToString) = False Then
                        ' An unparsable receipt date is reset to the emission date and the save is
                        ' skipped. The event flag is cleared first so the grid is not left waiting
                        ' on this edit.
                        ParaEventoGridLancamento = False
                        grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Data Recebimento", LinhaLancamento("Data Emissão").ToString)
                        MsgBox("Data de Recebimento inválida,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                        Exit Sub
                    End If

                    ' Both cells are converted with CDate, which is safe here only because the
                    ' date was already checked with IsDate above. The emission cell must also hold
                    ' a valid date, or the outer handler logs the error.
                    If CDate(LinhaLancamento("Data Recebimento").ToString) < CDate(LinhaLancamento("Data Emissão").ToString) Then
                        ParaEventoGridLancamento = False
                        grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Data Recebimento", LinhaLancamento("Data Emissão").ToString)
                        MsgBox("Data de Recebimento inferior a data de emissão,operação cancelada!", vbCritical + vbOKOnly, "Gw")
                        Exit Sub
                    End If

                    'Atualizando alturas 
                    grdViewLancamento.BestFitColumns()

                    'Carregando Informações para edição
                    Conciliacao = Nothing
                    ' A new reconciliation object is built on every call so that no values from an
                    ' earlier entry reach this save.
                    Conciliacao = New cls_financeiro_conciliacao_caixa

                    'Carretando variaveis da conciliação
                    Conciliacao.IdLojaCadastro = idloja
                    Conciliacao.NumeroFechamento = lblNumeroFechamento.Text

                    'Carregando Variaveis do Lançamento
                    Conciliacao.Lancamento.DiaSemana = LinhaLancamento("Dia Depósito").ToString()
                    Conciliacao.Lancamento.Acrescimo = ValorAcrescimo
                    Conciliacao.Lancamento.Banco = LinhaLancamento("Instituição").ToString
                    Conciliacao.Lancamento.CodigoCliente = ""
                    Conciliacao.Lancamento.DataAberturaCaixa = LinhaLancamento("Data Emissão").ToString
                    Conciliacao.Lancamento.DataEmissao = LinhaLancamento("Data Emissão").ToString
                    ' The due date defaults to the row's receipt date when it is a valid date,
                    ' otherwise to the emission date. The block below can still override it.
                    Conciliacao.Lancamento.DataVencimento = IIf(IsDate(LinhaLancamento("Data Recebimento").ToString), LinhaLancamento("Data Recebimento").ToString, LinhaLancamento("Data Emissão").ToString)

                    'Condiçoes da data ser varios depósitos
                    If IsNumeric(LinhaLancamento("Dias Rec.").ToString) = True Then
                        ' A positive day count recomputes the due date from the emission date.
                        ' TICKET entries then replace it again through the ticket-specific helper,
                        ' which receives the form description and the day count. The result is
                        ' written back to the grid so the user sees the date that was saved.
                        If LinhaLancamento("Dias Rec.").ToString() > 0 Then
                            Conciliacao.Lancamento.DataVencimento = Utilitarios.CalculaDiaVencimento(Conciliacao.Lancamento.DataEmissao, LinhaLancamento("Dias Rec.").ToString, True, True)
                            'Condição caso seja ticket 
                            If LinhaLancamento("Espécie").ToString = "TICKET" Then
                                Conciliacao.Lancamento.DataVencimento = Utilitarios.CalculaDiaRecebimentoTicket(LinhaLancamento("Forma Recebimento").ToString, Conciliacao.Lancamento.DataEmissao, True, LinhaLancamento("Dias Rec.").ToString)
                            End If
                        End If
                    End If

                    'Atualizando data no grid de recebimento
                    grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Data Recebimento", Conciliacao.Lancamento.DataVencimento)

                    ' The discount saved here is the recalculated value from above, not the text
                    ' originally typed in the cell.
                    Conciliacao.Lancamento.Desconto = ValorDesconto
                    Conciliacao.Lancamento.DiasRecebimento = LinhaLancamento("Dias Rec.").ToString
                    Conciliacao.Lancamento.Fantasia = LinhaLancamento("Forma Recebimento").ToString
                    Conciliacao.Lancamento.IdBanco = LinhaLancamento("id Banco").ToString
                    Conciliacao.Lancamento.IdCredorDevedor = LinhaLancamento("Id Credor/Devedor").ToString
                    ' The row's Id identifies the existing entry being updated. The new-entry path
                    ' elsewhere in this class passes an empty string here instead.
                    Conciliacao.Lancamento.IdLancamentoFinanceiro = LinhaLancamento("Id").ToString()
                    Conciliacao.Lancamento.IdVinculado = "0"
                    Conciliacao.Lancamento.Liquido = LinhaLancamento("Líquido").ToString
                    Conciliacao.Lancamento.NomeClienteFantasia = ""
                    Conciliacao.Lancamento.NumeroCaixaMovimento = LinhaMovimento("Nº Caixa").ToString
                    Conciliacao.Lancamento.NumeroFechamento = lblNumeroFechamento.Text
                    Conciliacao.Lancamento.Observacao = LinhaLancamento("Observação").ToString
                    Conciliacao.Lancamento.Plano1 = LinhaLancamento("Plano 1").ToString
                    Conciliacao.Lancamento.Plano2 = LinhaLancamento("Plano 2").ToString
                    Conciliacao.Lancamento.Plano3 = LinhaLancamento("Plano 3").ToString
                    Conciliacao.Lancamento.Plano4 = LinhaLancamento("Plano 4").ToString
                    Conciliacao.Lancamento.Razao = LinhaLancamento("Espécie").ToString
                    Conciliacao.Lancamento.RazaoSocialCliente = ""
                    ' Entries saved from this grid are always tagged as receivables and credit,
                    ' whatever the form type.
                    Conciliacao.Lancamento.SetorCadastro = SetorCadastro.RECEBIMENTOS
                    Conciliacao.Lancamento.SetorFinanceiro = SetorFinanceiro.CREDITO
                    Conciliacao.Lancamento.TaxaDesconto = LinhaLancamento("Taxa%").ToString()
                    Conciliacao.Lancamento.ValorBruto = LinhaLancamento("Valor Bruto").ToString()

                    ' If the save fails, the user sees the message and the summary grid is not
                    ' reloaded. The summary is refreshed only after a successful save.
                    Try
                        Conciliacao.GravaLancamentoFinanceiro(False)
                        'Preechendo grid resumo com valores cadastrados 
                        CarregaInformacoesGridResumoFinanceiro()
                    Catch ex As Exception
                        ParaEventoGridLancamento = False
                        MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                        Exit Sub
                    End Try

                    'Trocando Flgas eventos para confirmar que evento foi resolvido 
                    ParaEventoGridLancamento = False
                End If
            End If
        Catch ex As Exception
            ' Unexpected errors are only logged through GravaErroGeral, with no message to the
            ' user.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the receipt-form picker in one of three modes. It can change the form of the focused
    ''' credit row, add a new credit entry to the current closing, or change the form of the focused
    ''' payment row. A new entry combined with DEBITO matches no branch, so in that mode the dialog
    ''' opens but nothing is applied.
    ''' </summary>
    Sub AbreFormFormasPagamento(NovaFormaRecebimento As Boolean, SetorFinanceiroSelecao As SetorFinanceiro)
        Try

            'Limpando eventos 
            ParaEventoGridLancamentoPagamentos = False
            ParaEventoGridLancamentoPagamentos = False

            ' When editing, the target grid must have rows. A new entry instead needs a numeric,
            ' positive closing number in the label.
            If NovaFormaRecebimento = False Then
                If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                    'Verificando qual grid esta sendo selecionado 
                    If grdViewLancamento.RowCount <= 0 Then
                        Exit Sub
                    End If

                  
                Else
                    If grdViewPagamentos.RowCount <= 0 Then
                        Exit Sub
                    End If
                End If
            Else
                If IsNumeric(lblNumeroFechamento.Text) = False Then
                    Exit Sub
                End If

                ' The IsNumeric check above keeps this implicit string-to-number comparison from
                ' throwing on text such as an empty label.
                If lblNumeroFechamento.Text <= 0 Then
                    Exit Sub
                End If
            End If

            'Carregando variaveis e iniciando formulario
            IdFormaRecebimento = ""
            ' Set before the modal dialog opens, so the value is in place while the dialog runs.
            FormularioSolicitadoPadrao = "FINANCEIRO CONCILIACAO LANCAMENTO CONTAS" 'Procurando codigo visual na lista de ultimas consultas 

            'Mostrando formulario de pesquisa 
            frm_selecao_formas_recebimento.ShowDialog()

            ' A cancelled dialog leaves IdFormaRecebimento empty, which is not numeric, so nothing
            ' is loaded.
            If IsNumeric(IdFormaRecebimento) = True Then
                'Carregando informações da forma de recebimento selecionada
                FormaRecebimento.IdLojaCadastro = idloja
                FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                FormaRecebimento.CarregaVariaveisFormaRecebimento(False)

                ' An empty description is treated as "form not found", and no branch runs.
                If FormaRecebimento.DescricaoFormaRecebimento <> "" Then
                    If NovaFormaRecebimento = False And SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                        Dim LinhaSelecionada As DataRow = grdViewLancamento.GetFocusedDataRow
                        'Carregando as informações da nova forma de recebimento 
                        If IsNothing(LinhaSelecionada) = False Then
                            FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                            ' The chosen form's id goes into the Id Credor/Devedor column. The
                            ' recalculation copies that column into the saved entry, so changing
                            ' the form here also rewrites and saves the row.
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Id Credor/Devedor", IdFormaRecebimento)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Forma Recebimento", FormaRecebimento.DescricaoFormaRecebimento)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Espécie", FormaRecebimento.TipoFormaRecebimento)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Taxa%", FormaRecebimento.TaxaDesconto)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Dia Depósito", FormaRecebimento.DiaSemanaTicket)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Dias Rec.", FormaRecebimento.DiasRecebimentos)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "id Banco", FormaRecebimento.IdBanco)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Instituição", FormaRecebimento.Banco)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 1", FormaRecebimento.Plano1)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 2", FormaRecebimento.Plano2)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 3", FormaRecebimento.Plano3)
                            grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Plano 4", FormaRecebimento.Plano4)

                            'Calculando o Valor Informado
                            CalculaValorInformadoLancamento()
                            'Transferindo foco 
                            grdViewLancamento.Focus()
                        End If

                    Else
                        ' A new credit entry needs a focused closing row, which supplies the cash
                        ' number.
                        If NovaFormaRecebimento = True And SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                            'Caso esteja solicitando uma nova forma de recebimento 
                            'Carregando informações da ultima coluna de fechamento 
                            Dim LinhaSelecionada As DataRow = grdViewFechamentos.GetFocusedDataRow

                            'SE estiver nula saindo 
                            If IsNothing(LinhaSelecionada) = True Then
                                Exit Sub
                            End If

                            Conciliacao = Nothing
                            Conciliacao = New cls_financeiro_conciliacao_caixa

                            'Carretando variaveis da conciliação
                            Conciliacao.IdLojaCadastro = idloja
                            Conciliacao.NumeroFechamento = lblNumeroFechamento.Text
                            ' Loading the closing fills Fechamento. Its emission date then serves
                            ' as the entry's emission date, cash-opening date and default due
                            ' date.
                            Conciliacao.CarregaVariaveisFechamento()

                            'Carregando Variaveis do Lançamento 
                            Conciliacao.Lancamento.Acrescimo = "0"
                            Conciliacao.Lancamento.Banco = FormaRecebimento.Banco
                            Conciliacao.Lancamento.CodigoCliente = ""
                            Conciliacao.Lancamento.DataAberturaCaixa = Conciliacao.Fechamento.DataEmissao
                            Conciliacao.Lancamento.DataEmissao = Conciliacao.Fechamento.DataEmissao
                            Conciliacao.Lancamento.DiaSemana = FormaRecebimento.DiaSemanaTicket
                            Conciliacao.Lancamento.DataVencimento = Conciliacao.Fechamento.DataEmissao
                            ' The due date follows the same rule as the recalculation. The ticket
                            ' helper receives an empty day count here because the entry has no row
                            ' yet.
                            If IsNumeric(FormaRecebimento.DiasRecebimentos) Then
                                If FormaRecebimento.DiasRecebimentos > 0 Then
                                    Conciliacao.Lancamento.DataVencimento = Utilitarios.CalculaDiaVencimento(Conciliacao.Lancamento.DataEmissao, FormaRecebimento.DiasRecebimentos, True, True)
                                    If FormaRecebimento.TipoFormaRecebimento = "TICKET" Then
                                        Conciliacao.Lancamento.DataVencimento = Utilitarios.CalculaDiaRecebimentoTicket(FormaRecebimento.DescricaoFormaRecebimento, Conciliacao.Lancamento.DataEmissao, True, "")
                                    End If
                                End If
                            End If
                            ' The amounts start at zero. The user fills them in later in the grid,
                            ' which triggers the recalculation and the save of the real values.
                            Conciliacao.Lancamento.Desconto = "0"
                            Conciliacao.Lancamento.DiasRecebimento = FormaRecebimento.DiasRecebimentos
                            Conciliacao.Lancamento.Fantasia = FormaRecebimento.DescricaoFormaRecebimento
                            Conciliacao.Lancamento.IdBanco = FormaRecebimento.IdBanco
                            Conciliacao.Lancamento.IdCredorDevedor = FormaRecebimento.IdFormaRecebimento
                            ' An empty launch id is passed for the new entry, unlike the edit
                            ' path, which passes the row's Id.
                            Conciliacao.Lancamento.IdLancamentoFinanceiro = ""
                            Conciliacao.Lancamento.IdVinculado = "0"
                            Conciliacao.Lancamento.Liquido = "0"
                            Conciliacao.Lancamento.NomeClienteFantasia = ""
                            Conciliacao.Lancamento.NumeroCaixaMovimento = LinhaSelecionada("Nº Caixa").ToString
                            Conciliacao.Lancamento.NumeroFechamento = lblNumeroFechamento.Text
                            Conciliacao.Lancamento.Observacao = ""
                            Conciliacao.Lancamento.Plano1 = FormaRecebimento.Plano1
                            Conciliacao.Lancamento.Plano2 = FormaRecebimento.Plano2
                            Conciliacao.Lancamento.Plano3 = FormaRecebimento.Plano3
                            Conciliacao.Lancamento.Plano4 = FormaRecebimento.Plano4
                            Conciliacao.Lancamento.Razao = FormaRecebimento.TipoFormaRecebimento
                            Conciliacao.Lancamento.RazaoSocialCliente = ""
                            Conciliacao.Lancamento.SetorCadastro = SetorCadastro.RECEBIMENTOS
                            Conciliacao.Lancamento.SetorFinanceiro = SetorFinanceiro.CREDITO
                            Conciliacao.Lancamento.TaxaDesconto = FormaRecebimento.TaxaDesconto
                            Conciliacao.Lancamento.ValorBruto = "0"

                            ' After saving, the credit grid is reloaded and the recalculation runs
                            ' on whichever row is focused after that reload, so that row is saved
                            ' again.
                            Try
                                Conciliacao.GravaLancamentoFinanceiro(False)
                                'Carregando informações no grid de financeiro
                                CarregaInformacoesGridFinanceiroLancamentoCredito()
                                'Calculando o Valor Informado
                                CalculaValorInformadoLancamento()
                                'Transferindo foco 
                                grdViewLancamento.Focus()
                            Catch ex As Exception
                                ' On failure the user sees the message and the grid is not
                                ' reloaded. IdFormaRecebimento keeps the chosen id because this
                                ' exit skips the reset at the end.
                                MsgBox(ex.Message, vbCritical + vbOKOnly, "Gw")
                                Exit Sub
                            End Try
                        End If

                        'Caso seja selecionando uma forma de pagamento 
                        If NovaFormaRecebimento = False And SetorFinanceiroSelecao = SetorFinanceiro.DEBITO Then
                            'Validando se foi selecionada uma forma de pagamento 
                            'Carregando informações para edição 
                            FormaRecebimento.IdLojaCadastro = idloja
                            ' The debit branch loads the form again with the same id before
                            ' copying it into the payment grid. Its plan values go to the Plano
                            ' Receita columns, and the recalculation used is
                            ' CalculaValorInformadoLancamentoPagamentos.
                            FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                            FormaRecebimento.CarregaVariaveisFormaRecebimento(False)

                            If FormaRecebimento.DescricaoFormaRecebimento <> "" Then
                                Dim LinhaSelecionada As DataRow = grdViewPagamentos.GetFocusedDataRow

                                'Carregando as informações da nova forma de recebimento 
                                If IsNothing(LinhaSelecionada) = False Then
                                    FormaRecebimento.IdFormaRecebimento = IdFormaRecebimento
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "id Forma Pagamento", IdFormaRecebimento)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Forma Pagamento", FormaRecebimento.DescricaoFormaRecebimento)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Espécie", FormaRecebimento.TipoFormaRecebimento)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Plano Receita 1", FormaRecebimento.Plano1)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Plano Receita 2", FormaRecebimento.Plano2)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Plano Receita 3", FormaRecebimento.Plano3)
                                    grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Plano Receita 4", FormaRecebimento.Plano4)

                                    'Calculando o Valor Informado
                                    CalculaValorInformadoLancamentoPagamentos()
                                    'Transferindo foco 
                                    grdViewPagamentos.Focus()
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            'Retornando valor para -0- para nao interferir com proximas requisições 
            IdFormaRecebimento = ""
        Catch ex As Exception
            ' As in the recalculation, unexpected errors are only logged.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Lets the user pick a bank for the focused row of the credit grid or the payment grid. Unlike
    ''' a change of receipt form, only the two bank cells change, and no recalculation or save
    ''' follows.
    ''' </summary>
    Sub AbreFormBanco(SetorFinanceiroSelecao As SetorFinanceiro)
        Try

            'Limpando eventos 
            ParaEventoGridLancamentoPagamentos = False
            ParaEventoGridLancamentoPagamentos = False

            Dim LinhaSelecionada As DataRow

            ' The grid is chosen from SetorFinanceiroSelecao. Any value other than CREDITO uses
            ' the payment grid.
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                'Verificando qual grid esta sendo selecionado 
                If grdViewLancamento.RowCount <= 0 Then
                    Exit Sub
                End If

                LinhaSelecionada = grdViewLancamento.GetFocusedDataRow
            Else
                If grdViewPagamentos.RowCount <= 0 Then
                    Exit Sub
                End If

                LinhaSelecionada = grdViewPagamentos.GetFocusedDataRow
            End If


            ' An empty grid or no focused row ends the routine before the dialog opens.
            If IsNothing(LinhaSelecionada) Then
                Exit Sub
            End If

            'Carregando variaveis e iniciando formulario  
            IdFormaRecebimento = ""
            ' The shared IdFormaRecebimento is reused to carry the bank code back from the bank
            ' dialog. It is cleared first so that an id from an earlier dialog is not mistaken for
            ' a selection.
            FormularioSolicitadoPadrao = "FINANCEIRO CONCILIACAO CAIXA" 'Procurando codigo visual na lista de ultimas consultas 

            'Mostrando formulario de pesquisa 
            frm_selecao_banco.ShowDialog()

            If IsNumeric(IdFormaRecebimento) = True Then

                'Carregando informações do banco selecionado
                Banco.IdLojaCadastro = idloja
                Banco.CodigoBancoInterno = IdFormaRecebimento
                ' The bank is looked up by the internal code taken from the dialog. An empty
                ' institution name afterwards means the lookup found nothing, and the row is left
                ' untouched.
                Banco.ConsultaBanco()

                If Banco.NomeInstituicao <> "" Then
                    ' The bank id and name are written as a pair so that the row's id Banco and
                    ' Instituição cells always agree.
                    If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                        grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "id Banco", IdFormaRecebimento)
                        grdViewLancamento.SetRowCellValue(grdViewLancamento.FocusedRowHandle, "Instituição", Banco.NomeInstituicao)
                    Else
                        grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "id Banco", IdFormaRecebimento)
                        grdViewPagamentos.SetRowCellValue(grdViewPagamentos.FocusedRowHandle, "Instituição", Banco.NomeInstituicao)
                    End If
                End If
            End If
            ' The shared id is reset on every path that reaches this line, selection or not, so
            ' later dialogs start empty.
            IdFormaRecebimento = ""

            'Transferindo foco 
            If SetorFinanceiroSelecao = SetorFinanceiro.CREDITO Then
                ' Focus goes back to the grid that was edited so the user can keep working in it.
                grdViewLancamento.Focus()
            Else
                grdViewPagamentos.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
