' Handles two parts of a boleto management form: settling accounts from an imported bank return
' grid, and working with anticipated boletos grouped by lot. BaixaContas goes through the return
' rows, picks the pending ones with a settling occurrence code, loads the matching bank and
' account, rewrites the account with the file's amounts and writes a cash-book settlement. The
' anticipation routines query, print, discount or manually settle lots, and each write reloads the
' grid through ConsultaAntecipacao. The form-level objects financeiro, banco, livroCaixa and
' utilitarios are created at the start of an operation and set to Nothing when it ends, so no
' operation relies on one left over from an earlier call.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpellChecker.Parser
Imports GwEnum.Enuns
Imports GwGestorDll
Imports GwUtilitarios.ModuloSistema

Partial Public Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cash-book writer. It is recreated with the store id at the start of each run of BaixaContas
    ''' or ApenasIncluirBoletosAntecipados, and BaixaContas clears it on every exit path.
    ''' </summary>
    Dim livroCaixa As cls_financeiro_livro_caixa

    ''' <summary>
    ''' Progress-bar helper, used only by BaixaContas. The Catch there checks it for Nothing because
    ''' an error can occur before it is created.
    ''' </summary>
    Dim utilitarios As cls_utilitarios

#Region "Fluxo Retorno"

    ''' <summary>
    ''' Settles every qualifying return row in grid order and stops at the first failure. Rows
    ''' already written earlier in the same run are not undone by this method.
    ''' </summary>
    Sub BaixaContas()
        Try
            If grdViewRetorno.RowCount <= 0 Then Exit Sub

            Dim SelecionadoGrid As Integer = 0
            Dim desconto As Double = 0
            Dim mora_multa As Decimal = 0
            Dim bruto As Decimal = 0
            Dim liquido As Decimal = 0

            ' Pre-scan that stops at the first qualifying row, so no confirmation is asked when
            ' nothing can be settled. In VB, And binds tighter than Or, so each line of the
            ' condition is its own "PENDENTE plus code" pair. For example, an occurrence text
            ' starting with "06" gives "06" from Mid(…, 1, 2) and matches.
            For i = 0 To grdViewRetorno.RowCount - 1
                If (grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "06" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "47" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "07" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "08" Or
                     grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "10") Then
                    SelecionadoGrid += 1
                    Exit For
                End If
            Next

            If SelecionadoGrid <= 0 Then
                MsgBox("Nenhuma conta para a baixa!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
            ' settlement.
            If MsgBox("Você confirma a baixa?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub

            livroCaixa = New cls_financeiro_livro_caixa
            financeiro = New GwFinanceiro.cls_financeiro_contas

            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)

            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            livroCaixa.IdlojaCadastro = mdllicenca.Idloja

            For i = 0 To grdViewRetorno.RowCount - 1
                ' Reports the 1-based position against the total. With 10 rows, the third row (i =
                ' 2) shows 3 of 10, and rows that are skipped still advance the bar.
                utilitarios.BarraProgressoEditaValor(grdViewRetorno.RowCount, i + 1, "Processando arquivo")

                ' Same filter as the pre-scan. Keep the two conditions identical, or the
                ' confirmation and the processing will disagree about which rows qualify.
                If grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "06" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "47" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "07" Or
                    grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "08" Or
                     grdViewRetorno.GetRowCellValue(i, "status").ToString() = "PENDENTE" And Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "10" Then

                    ' The lookup below fills cadastroDllGlobal.Financeiro.Banco.Dados, and that
                    ' data, not this object, supplies CodigoBanco for the cash-book entry.
                    banco = New cls_cadastro_bancos
                    banco.IdLojaCadastro = mdllicenca.Idloja
                    banco.Conta = grdViewRetorno.GetRowCellValue(i, "carteira").ToString()

                    ' A carteira with no registered bank aborts the whole run: the progress bar
                    ' closes, the objects are cleared and any remaining rows are left unprocessed.
                    If cadastroDllGlobal.Financeiro.Banco.GetBanco(mdllicenca.Idloja, grdViewRetorno.GetRowCellValue(i, "carteira").ToString()) = False Then
                        utilitarios.BarraProgressoFecha()
                        MsgBox("Não foi possível selecionar o banco da conta nº: " & grdViewRetorno.GetRowCellValue(i, "carteira").ToString(), MsgBoxStyle.Critical, "Gw")
                        utilitarios = Nothing
                        banco = Nothing
                        financeiro = Nothing
                        livroCaixa = Nothing
                        Exit Sub
                    End If

                    ' Reset for each row so that no amount carries over from the previous row if a
                    ' conversion below throws.
                    bruto = 0
                    desconto = 0
                    mora_multa = 0
                    liquido = 0

                    ' Discount is the sum of five file columns, and the surcharge is
                    ' outros_creditos plus mora_juros. The net amount is taken as reported, not
                    ' computed. Example: valor_documento 100, desconto 2, despesas_cobranca 1.50
                    ' and mora_juros 0.80 give desconto 3.50 and mora_multa 0.80. CDec throws on a
                    ' blank or non-numeric cell, which sends control to the Catch.
                    bruto = CDec(grdViewRetorno.GetRowCellValue(i, "valor_documento").ToString())
                    desconto = CDec(grdViewRetorno.GetRowCellValue(i, "desconto").ToString())
                    desconto += CDec(grdViewRetorno.GetRowCellValue(i, "outros_debitos").ToString())
                    desconto += CDec(grdViewRetorno.GetRowCellValue(i, "valor_iof").ToString())
                    desconto += CDec(grdViewRetorno.GetRowCellValue(i, "abatimento").ToString())
                    desconto += CDec(grdViewRetorno.GetRowCellValue(i, "despesas_cobranca").ToString())

                    mora_multa = CDec(grdViewRetorno.GetRowCellValue(i, "outros_creditos").ToString())
                    mora_multa += CDec(grdViewRetorno.GetRowCellValue(i, "mora_juros").ToString())

                    liquido = CDec(grdViewRetorno.GetRowCellValue(i, "valor_recebido").ToString())

                    ' The boleto's seu_numero field carries the internal account id, so it is the
                    ' key used to find the account.
                    financeiro.DadosGerais.IdConta = grdViewRetorno.GetRowCellValue(i, "seu_numero").ToString()

                    ' GetConta loads financeiroDll.DadosConta, and the SetConta and cash-book
                    ' steps below read every non-file field from it.
                    If financeiroDll.GetConta(mdllicenca.Idloja, grdViewRetorno.GetRowCellValue(i, "seu_numero").ToString()) = False Then

                        utilitarios.BarraProgressoFecha()
                        MsgBox("Não foi possível selecionar a conta nº: " & grdViewRetorno.GetRowCellValue(i, "Nº Conta").ToString(), MsgBoxStyle.Critical, "Gw")
                        utilitarios = Nothing
                        financeiro = Nothing
                        livroCaixa = Nothing
                        banco = Nothing
                        Exit Sub
                    Else

                        ' Accounts already compensated are skipped without a message. Re-importing
                        ' the same return file therefore does not settle them twice.
                        If financeiroDll.DadosConta.compensado = False Then


                            ' Rewrites the account with the gross, discount, surcharge and net
                            ' amounts from the file while keeping its other stored data. The
                            ' creditor/debtor and the four plan levels are passed as pipe-joined
                            ' strings.
                            financeiroDll.SetConta(mdllicenca.Idloja, financeiroDll.DadosConta.id, GwEnum.Enuns.SetorFinanceiro.SetorPadrao _
                                              , financeiroDll.DadosConta.codigo_credordevedor & "|" & financeiroDll.DadosConta.nome_fantasia _
                                              , financeiroDll.DadosConta.plano1 & "|" & financeiroDll.DadosConta.plano2 & "|" & financeiroDll.DadosConta.plano3 & "|" & financeiroDll.DadosConta.plano4 _
                                              , bruto, desconto, mora_multa, liquido, financeiroDll.DadosConta.data_emissao, financeiroDll.DadosConta.data_vencimento _
                                              , CodigoUsuarioAbertura, NomeUsuarioAbertura, GwEnum.Enuns.SetorCadastro.SetorPadrao _
                                              , financeiroDll.DadosConta.numero_lote, financeiroDll.DadosConta.numero_referencia _
                                              , SetorReferencia.NFe, financeiroDll.DadosConta.codigo_barras _
                                              , financeiroDll.DadosConta.numero_documento, financeiroDll.DadosConta.obs _
                                              , financeiroDll.DadosConta.manutencao_gw, financeiroDll.DadosConta.banco, financeiroDll.DadosConta.boleto _
                                              , "", 0, False, False, False, "", "")

                            ' The settlement record uses the bank credit date from the file as the
                            ' compensation date and the bank id resolved above.
                            livroCaixa.DadosConta.IdLojaCadastro = mdllicenca.Idloja
                            livroCaixa.DadosConta.NumeroConta = financeiroDll.DadosConta.id
                            livroCaixa.DadosConta.DataCompensacao = grdViewRetorno.GetRowCellValue(i, "data_credito").ToString()
                            livroCaixa.DadosConta.CodigoBanco = cadastroDllGlobal.Financeiro.Banco.Dados.id
                            livroCaixa.DadosConta.Especie = "BOLETO"
                            livroCaixa.DadosConta.FormaPagamento = "BOLETO"
                            livroCaixa.DadosConta.Liquido = liquido
                            livroCaixa.DadosConta.ValorBruto = bruto
                            livroCaixa.DadosConta.Desconto = desconto
                            livroCaixa.DadosConta.Acrescimo = mora_multa
                            livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS
                            ' Only occurrence code 47 marks the settlement as anticipated. Codes
                            ' 06, 07, 08 and 10 record a normal payment.
                            livroCaixa.DadosConta.ContaAntecipada = IIf(Microsoft.VisualBasic.Mid(grdViewRetorno.GetRowCellValue(i, "descricao_ocorrencia").ToString(), 1, 2) = "47", True, False)

                            ' A failed cash-book write aborts the run in the same way as a failed
                            ' lookup. The account rewritten just above by SetConta stays as it is.
                            If livroCaixa.GravaBaixa(False) = False Then
                                utilitarios.BarraProgressoFecha()

                                MsgBox("Não foi possível realizar a baixa da conta nº: " & financeiroDll.DadosConta.id, MsgBoxStyle.Critical, "Gw")
                                utilitarios = Nothing
                                financeiro = Nothing
                                livroCaixa = Nothing
                                banco = Nothing
                                Exit Sub
                            End If
                        End If

                    End If
                End If
            Next

            ' On success the return file label and grid are cleared and NovoForm resets the
            ' screen, so the processed file cannot be run again from the same view.
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            financeiro = Nothing
            livroCaixa = Nothing
            banco = Nothing
            lblArquivoRetorno.Text = ""
            grdControlRetorno.DataSource = Nothing


            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

            NovoForm()

        Catch ex As Exception
            financeiro = Nothing
            livroCaixa = Nothing
            banco = Nothing
            If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoFecha()
            Me.Enabled = True
            utilDllGlobal.GravaErroGeral(ex)
        End Try
    End Sub


#End Region

#Region "Fluxo Antecipação"
    ''' <summary>
    ''' Loads anticipated boletos using the filter combo, the date range and the criterion text. It
    ''' groups them by lot with all groups expanded. financeiro is released afterwards, so
    ''' DescontoManualLote and BaixaManualAntecipacao create their own before calling this to
    ''' refresh.
    ''' </summary>
    Sub ConsultaAntecipacao()
        Try
            If IsNothing(financeiro) Then financeiro = New GwFinanceiro.cls_financeiro_contas

            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja

            grdControlAntecipacao.DataSource = financeiro.ConsultaAntecipacao(cboFiltroAntecipacao.Text, dtpInicialAntecipacao.EditValue, dtpDataFinalAntecipacao.EditValue, txtCriterioAntecipacao.Text)


            grdViewAntecipacao.Columns.Item("antecipada_lote").GroupIndex = 0
            grdViewAntecipacao.ExpandAllGroups()
            grdViewAntecipacao.BestFitColumns()

            financeiro = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Ocultar Botoes"
    ''' <summary>
    ''' Hides every ribbon group, then shows only those for the tab caption passed in. An empty
    ''' caption counts as the remittance tab. "Configuração" and any unmatched caption leave
    ''' everything hidden.
    ''' </summary>
    Sub OcultaBotoes(abaSelecionada As String)
        Try
            grupoGeraRemessa.Visible = False
            grupoHabilitaTodos.Visible = False
            grupoDesabilitaTodos.Visible = False
            grupoBaixaContas.Visible = False
            rpgImpressao.Visible = False
            rpgTemp.Visible = False
            rpgBaixaManualAntecipacao.Visible = False
            rpgDescontoManualLote.Visible = False

            If abaSelecionada = "" Then abaSelecionada = "Geração de Arquivo de Remessa"

            Select Case abaSelecionada
                Case "Antecipação de Boletos"
                    rpgImpressao.Visible = True
                    rpgDescontoManualLote.Visible = True
                    rpgBaixaManualAntecipacao.Visible = True
                Case "Geração de Arquivo de Remessa"
                    grupoGeraRemessa.Visible = True
                    grupoHabilitaTodos.Visible = True
                    grupoDesabilitaTodos.Visible = True
                Case "Baixa de Arquivo de Retorno"
                    grupoBaixaContas.Visible = True
                Case "Configuração"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "Antecipar Todos Boletos importados."
    ''' <summary>
    ''' Marks rows with occurrence code 47 as anticipated under one new lot number shared by the
    ''' whole run. This grid uses display-style column names ("Cód.Ocorrência", "Nº Conta"), unlike
    ''' the field names read by BaixaContas.
    ''' </summary>
    Sub ApenasIncluirBoletosAntecipados()
        Try
            Dim rsNumeroAntecipado As New DataTable
            livroCaixa = New cls_financeiro_livro_caixa
            livroCaixa.IdlojaCadastro = mdllicenca.Idloja

            ' The lot number is generated before the loop, so it is consumed even when no row
            ' matches.
            Dim lote As Long = livroCaixa.GeraNumeroLote()

            For i = 0 To grdViewRetorno.RowCount - 1

                If grdViewRetorno.GetRowCellValue(i, "Cód.Ocorrência").ToString() = "47" Then
                    ' Only accounts that already exist are updated. The account id is escaped with
                    ' MySqlHelper.EscapeString before being placed in both statements.
                    If RealizaConecaoMysqlDataTable("select id from gw_financeiro_contas where id='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(grdViewRetorno.GetRowCellValue(i, "Nº Conta").ToString()) & "'").Rows.Count > 0 Then
                        ' Gross and net anticipated values are both set from "Valor em Conta", so
                        ' the two start equal. A later manual lot discount is applied through
                        ' AntecipacaoDescontoManual.
                        RealizaConecaoMysqlDataTable("update gw_financeiro_contas set antecipada=1,antecipada_lote='" & lote & "',antecipada_bruto='" & FormataMoedaMysql(grdViewRetorno.GetRowCellValue(i, "Valor em Conta").ToString()) & "',antecipada_liquido='" & FormataMoedaMysql(grdViewRetorno.GetRowCellValue(i, "Valor em Conta").ToString()) & "',antecipada_data='" & FormataDataMysql(grdViewRetorno.GetRowCellValue(i, "Data Crédito").ToString()) & "' where id='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(grdViewRetorno.GetRowCellValue(i, "Nº Conta").ToString()) & "'")
                    End If
                End If
            Next

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region
#Region "ImpressaoAntecipacao"
    ''' <summary>
    ''' Prints the anticipation grid as it is shown, including its lot grouping. An empty grid is
    ''' skipped without a message.
    ''' </summary>
    Sub ImpressaoAntecipacao()
        Try
            If grdViewAntecipacao.RowCount <= 0 Then Exit Sub

            FormataImpressaoRelatorio(grdControlAntecipacao, "Listagem Antecipação", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "Desconto Manual Lote"
    ''' <summary>
    ''' Asks for a discount for the lot of the focused row. Cancelled, non-numeric, zero or negative
    ''' entries are rejected before anything is written.
    ''' </summary>
    Sub DescontoManualLote()
        Try
            Dim desconto As String = ""

            If grdViewAntecipacao.RowCount <= 0 Then Exit Sub

            Dim antecipador As DataRow = grdViewAntecipacao.GetFocusedDataRow
            If IsNothing(antecipador) Then Exit Sub

            desconto = InputBox("Informe o desconto manual do lote nº: " & antecipador("antecipada_lote").ToString, "Antecipação")

            If IsNumeric(desconto) = False Then
                MsgBox("Valor do desconto inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If CDec(desconto) <= 0 Then
                MsgBox("Valor do desconto inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Button1 makes Yes the default here, unlike the No default used in BaixaContas.
            If MessageBox.Show("Você confirma o desconto de R$ " & FormataMoedaBrasil2CasasDecimais(desconto) & " do lote nº: " & antecipador("antecipada_lote").ToString & " ?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

            If IsNothing(financeiro) Then financeiro = New GwFinanceiro.cls_financeiro_contas

            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            ' The discount is passed as the text that was typed, after validation, and applies to
            ' the whole lot, not to the focused account alone.
            financeiro.AntecipacaoDescontoManual(antecipador("antecipada_lote").ToString, desconto)


            financeiro = Nothing
            ConsultaAntecipacao()

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "Baixar Manualmente por id"
    ''' <summary>
    ''' Manually settles only the focused account, sending both its lot and its id to
    ''' AntecipacaoBaixaManual, then reloads the grid so the change shows.
    ''' </summary>
    Sub BaixaManualAntecipacao()
        Try
            If grdViewAntecipacao.RowCount <= 0 Then Exit Sub

            Dim antecipador As DataRow = grdViewAntecipacao.GetFocusedDataRow
            If IsNothing(antecipador) Then Exit Sub

            If MessageBox.Show("Você confirma a baixa manual da conta nº: " & antecipador("id").ToString & " ?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then Exit Sub

            If IsNothing(financeiro) Then financeiro = New GwFinanceiro.cls_financeiro_contas

            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            financeiro.AntecipacaoBaixaManual(antecipador("antecipada_lote").ToString, antecipador("id").ToString)


            financeiro = Nothing
            ConsultaAntecipacao()

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region
End Class
