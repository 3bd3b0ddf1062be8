' Cancels a cash-register reconciliation, builds its printable report, and queries the data around
' it for one store and closing number. Every query reads the shared fields _idLojaCadastro and
' _numeroFechamento, and the period queries also read _dataInicial and _dataFinal, so these must
' be set before any call. String values go through EscapaSql before being concatenated into MySQL
' text. CancelaConciliacao undoes the ledger postings and accounts tied to each pre-reconciliation
' row before flagging the reconciliation tables. GeraRelatorioConciliacao runs
' CarregaVariaveisFechamento first, then reads the change, pendura and tip fields into a
' DevExpress report with two subreports.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI
Partial Public Class cls_financeiro_conciliacao_caixa
    ''' <summary>
    ''' Both fields are declared without New, and the loaders below write into their members, so
    ''' each must already hold an instance when its loader runs.
    ''' </summary>
    Public DadosPreConciliacaoCaixa As cls_sub_financeiro_pre_conciliacao_caixa
    Public DadosAberturaCaixa As cls_sub_financeiro_abertura_caixa
    ''' <summary>
    ''' These read-only auto-properties store their values in implicit backing fields such as
    ''' _RepiqueCartao and _PendurasPenduradas. Visual Basic ignores case, so the _repiqueCartao,
    ''' _pendurasPagas and similar names used in the report point to the same storage.
    ''' </summary>
    Public ReadOnly Property RepiqueCartao As Double
    Public ReadOnly Property RepiqueCheque As Double
    Public ReadOnly Property RepiqueManual As Double
    Public ReadOnly Property PendurasPenduradas As Double
    Public ReadOnly Property PendurasPagas As Double
    Public ReadOnly Property Cortesia As Double

    ''' <summary>
    ''' Escapes quotes and backslashes so the value can sit inside a single-quoted literal. Nothing
    ''' is returned unchanged, and the &amp; operator then joins it as an empty string.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Returns True when every step succeeds. Otherwise it rethrows a new exception that carries
    ''' only the original message.
    ''' </summary>
    Public Function CancelaConciliacao() As Boolean
        Try
            ' Fresh instances ensure that no account data from an earlier call carries into this
            ' one.
            livroCaixa = Nothing
            livroCaixa = New cls_financeiro_livro_caixa
            Financeiro = Nothing
            Financeiro = New cls_financeiro_contas
            Dim dtbPreconciliacao As New DataTable

            Dim dtbFinanceiroRetorno As New DataTable

            ' Each active pre-reconciliation row can point to a credit account, a debit account,
            ' or both. Each of these is handled in two passes.
            dtbPreconciliacao = RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "'")
            If dtbPreconciliacao.Rows.Count > 0 Then
                For i = 0 To dtbPreconciliacao.Rows.Count - 1
                    ' Failures while removing ledger write-offs are swallowed here, so account
                    ' deletion for the same row still runs below.
                    Try

                        ' A value of zero or less means the row has no credit account. A null
                        ' would make CDbl throw, which this inner handler catches, but the same
                        ' conversion in the deletion block reaches the outer handler.
                        If CDbl(dtbPreconciliacao.Rows(i)("numero_conta_credito")) > 0 Then
                            livroCaixa.DadosConta.IdLojaCadastro = _idLojaCadastro
                            livroCaixa.DadosConta.NumeroConta = dtbPreconciliacao.Rows(i)("numero_conta_credito")
                            livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS
                            livroCaixa.DadosConta.SetorReferencia = SetorReferenciaConta.FECHAMENTO_CAIXA

                            ' The ledger id is looked up only after the store, account and sectors
                            ' are set, so the lookup runs with this row's data already in
                            ' DadosConta.
                            livroCaixa.DadosConta.IdLivroCaixa = livroCaixa.ObterNumeroLivroCaixa()

                            livroCaixa.ExcluiBaixa()

                        End If
                        ' This check is independent of the credit check, so a row with both
                        ' accounts has both write-offs removed.
                        If CDbl(dtbPreconciliacao.Rows(i)("numero_conta_debito")) > 0 Then
                            livroCaixa.DadosConta.IdLojaCadastro = _idLojaCadastro
                            livroCaixa.DadosConta.NumeroConta = dtbPreconciliacao.Rows(i)("numero_conta_debito")
                            livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS
                            livroCaixa.DadosConta.SetorReferencia = SetorReferenciaConta.FECHAMENTO_CAIXA

                            livroCaixa.DadosConta.IdLivroCaixa = livroCaixa.ObterNumeroLivroCaixa()

                            livroCaixa.ExcluiBaixa()

                        End If
                    Catch ex As Exception

                    End Try

                    ' Accounts are deleted only after their write-offs were handled above, using
                    ' the same positive-id test.
                    If CDbl(dtbPreconciliacao.Rows(i)("numero_conta_credito")) > 0 Then
                        Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                        Financeiro.DadosGerais.IdConta = dtbPreconciliacao.Rows(i)("numero_conta_credito")
                        Financeiro.ExcluirContas()
                    End If
                    If CDbl(dtbPreconciliacao.Rows(i)("numero_conta_debito")) > 0 Then
                        Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                        Financeiro.DadosGerais.IdConta = dtbPreconciliacao.Rows(i)("numero_conta_debito")
                        Financeiro.ExcluirContas()
                    End If

                Next
            End If

            ' These three updates run even when no pre-reconciliation rows were found. They
            ' soft-delete the reconciliation and stamp the operator and time, reopen the finalized
            ' pre-reconciliation rows, and clear the conciliado flag on gw_preconciliacao. That
            ' last table is matched by numero_abertura against the closing number. Each statement
            ' is separate, so a failure partway through leaves the earlier ones applied.
            RealizaConecaoMysqlDataTable("update gw_financeiro_conciliacao set excluido=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',data_atualizacao='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set finalizado=0 where finalizado=1 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "'")
            RealizaConecaoMysqlDataTable("update gw_preconciliacao set conciliado=0 where conciliado=1 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_abertura='" & EscapaSql(_numeroFechamento) & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function GeraRelatorioConciliacao() As Boolean
        Try
            ' The closing variables must be loaded before the header rows copy the totals fields.
            CarregaVariaveisFechamento()
            Dim dtbConciliacao As New DataTable

            Dim operadorCaixa As String = "0"
            Dim gerenteCaixa As String = "0"
            Dim dtbConciliacaoRelatorio As New DataTable

            ' The column order here must match the positional arguments of Rows.Add below.
            dtbConciliacaoRelatorio.Columns.Add("operador_caixa", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("gerente_caixa", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("data_abertura", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("data_fechamento", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("data_atualizacao", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("nome_operador", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("numero_fechamento", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("fantasia", GetType(String))
            dtbConciliacaoRelatorio.Columns.Add("NumeroCaixaRelatorio", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("PeriodoCaixa", GetType(String))

            dtbConciliacaoRelatorio.Columns.Add("TrocoAbertura", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("TrocoFechamento", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("TrocoDiferenca", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("PendurasRealizadas", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("PendurasPagas", GetType(Double))

            dtbConciliacaoRelatorio.Columns.Add("RepiqueManual", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("RepiqueCheque", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("RepiqueCartao", GetType(Double))
            dtbConciliacaoRelatorio.Columns.Add("RepiqueTotal", GetType(Double))

            dtbConciliacao = RealizaConecaoMysqlDataTable("select * from gw_financeiro_conciliacao where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "'")
            If dtbConciliacao.Rows.Count > 0 Then
                For i = 0 To dtbConciliacao.Rows.Count - 1
                    ' Each reconciliation row gets the same totals, and fantasia is left empty.
                    ' NumeroCaixaRelatorio and PeriodoCaixa come from Rows(0), so with two rows
                    ' both show the first row's register number and period.
                    dtbConciliacaoRelatorio.Rows.Add(dtbConciliacao.Rows(i)("operador_caixa"), dtbConciliacao.Rows(i)("gerente_caixa"), dtbConciliacao.Rows(i)("data_abertura"), dtbConciliacao.Rows(i)("data_fechamento"), dtbConciliacao.Rows(i)("data_atualizacao"), dtbConciliacao.Rows(i)("nome_operador"), dtbConciliacao.Rows(i)("numero_fechamento"), "", dtbConciliacao.Rows(0)("numero_caixafechamento"), dtbConciliacao.Rows(0)("periodo"), _trocoAbertura, _trocoFechamento, _trocoResultado, _pendurasPenduradas, _pendurasPagas, _repiqueManual, _repiqueCheque, _repiqueCartao, _repiqueTotal)
                Next
            End If

            Dim rptFinConcCaixa As New rpt_financeiro_conciliacao_caixa
            Dim rptResumoConciliacao As New rpt_financeiro_conciliacao_caixa_resumo
            Dim rptPagamentosConciliacao As New rpt_financeiro_conciliacao_caixa_pagamentos
            Dim dtbConciliacaoResumoRelatorio As New DataTable
            ' The summary grid's columns use display captions such as "Caixa (-) Sistema", and
            ' these are mapped to plain report column names.
            dtbConciliacao = CarregaInformacoesGridResumo(True)

            dtbConciliacaoResumoRelatorio.Columns.Add("FormaPagamento", GetType(String))
            dtbConciliacaoResumoRelatorio.Columns.Add("EspeciePagamento", GetType(String))
            dtbConciliacaoResumoRelatorio.Columns.Add("ValorCaixa", GetType(Double))
            dtbConciliacaoResumoRelatorio.Columns.Add("ValorSistema", GetType(Double))
            dtbConciliacaoResumoRelatorio.Columns.Add("DiferencaCaixaSistema", GetType(Double))
            dtbConciliacaoResumoRelatorio.Columns.Add("ValorFinanceiro", GetType(Double))
            dtbConciliacaoResumoRelatorio.Columns.Add("DiferencaoFinanceiroSistema", GetType(Double))
            dtbConciliacaoResumoRelatorio.Columns.Add("NumeroFechamento", GetType(Double))

            If dtbConciliacao.Rows.Count > 0 Then
                For i = 0 To dtbConciliacao.Rows.Count - 1
                    ' Caixa is converted to text, and DataTable converts it back to Double when it
                    ' stores the value in ValorCaixa.
                    dtbConciliacaoResumoRelatorio.Rows.Add(dtbConciliacao.Rows(i)("Pagamentos"), dtbConciliacao.Rows(i)("Espécie").ToString, dtbConciliacao.Rows(i)("Caixa").ToString, dtbConciliacao.Rows(i)("Sistema"), dtbConciliacao.Rows(i)("Caixa (-) Sistema"), dtbConciliacao.Rows(i)("Financeiro"), dtbConciliacao.Rows(i)("Financeiro (-) Sistema"), _numeroFechamento)
                Next
            End If
            rptResumoConciliacao.DataSource = dtbConciliacaoResumoRelatorio
            rptFinConcCaixa.XrSubreport1.ReportSource = rptResumoConciliacao

            'roda situação das contas a pagar/receber
            Dim dtbConciliacaoResumoContas As New DataTable
            dtbConciliacaoResumoContas.Columns.Add("Credor", GetType(String))
            dtbConciliacaoResumoContas.Columns.Add("Valor", GetType(Double))
            ' Only DEBITO pre-reconciliation rows are listed as payments, with devedorpag as the
            ' creditor and liquido as the amount.
            dtbConciliacao = RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "' and credito_debito='DEBITO'")
            If dtbConciliacao.Rows.Count > 0 Then
                For i = 0 To dtbConciliacao.Rows.Count - 1
                    dtbConciliacaoResumoContas.Rows.Add(dtbConciliacao.Rows(i)("devedorpag"), dtbConciliacao.Rows(i)("liquido"))
                Next
            End If
            rptPagamentosConciliacao.DataSource = dtbConciliacaoResumoContas
            rptFinConcCaixa.XrSubreport2.ReportSource = rptPagamentosConciliacao

            ' The main report binds to the header table, and the two subreports were attached
            ' above with their own tables.
            rptFinConcCaixa.DataSource = dtbConciliacaoRelatorio

            rptFinConcCaixa.lblOperadorEmissao.Text = NomeUsuarioAbertura
            rptFinConcCaixa.lblEmpresa.Text = NomeFantasia
            ' CStr formats the current time with the running culture's date format.
            rptFinConcCaixa.lblDataEmissao.Text = CStr(Date.Now)
            rptFinConcCaixa.lblVersao.Text = NomeVersaoGw
            Try
                ' A logo already cached in TempImg is reused. Otherwise it is downloaded from the
                ' GW server's web port, and if that fails the bundled logo_gestor.png is used. Any
                ' exception leaves the logo unset without stopping the report.
                If Not System.IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                    If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                        rptFinConcCaixa.pctLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                    Else
                        rptFinConcCaixa.pctLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                    End If
                Else
                    rptFinConcCaixa.pctLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                End If
            Catch ex As Exception

            End Try
            ' The preview opens as a dialog, and True is returned after it closes.
            rptFinConcCaixa.ShowRibbonPreviewDialog()

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums lancamento_resultadofinal per calendar month with inclusive date bounds. Rows are
    ''' grouped by month only, so a range longer than a year merges the same month from different
    ''' years into one row.
    ''' </summary>
    Public Function CarregaInformacoesDiferencaCaixaAgrupadoAnoMes() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select sum(lancamento_resultadofinal) as total,month(data_base) as mes from gw_financeiro_conciliacao where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' group by month(data_base)")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the first gw_abertura_caixa row whose id equals the closing number into
    ''' DadosAberturaCaixa. It returns False, leaving the object untouched, when there is no match.
    ''' </summary>
    Public Function CarregaInformacoesAberturaCaixa() As Boolean
        Try
            Dim dtb As New DataTable
            dtb = RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa" & " where idloja='" & EscapaSql(_idLojaCadastro) & "' and id='" & EscapaSql(_numeroFechamento) & "'")
            If dtb.Rows.Count > 0 Then
                DadosAberturaCaixa.NumeroCaixaAbertura = dtb.Rows(0)("numero_caixa")
                DadosAberturaCaixa.CodigoOperadorAbertura = dtb.Rows(0)("codigo_operador")
                DadosAberturaCaixa.NomeOperadorAbertura = dtb.Rows(0)("nome_operador")
                DadosAberturaCaixa.DataHoraAbertura = dtb.Rows(0)("datahoraabertura")
                DadosAberturaCaixa.DataHoraFechamento = dtb.Rows(0)("datahorafechamento")
                DadosAberturaCaixa.DataBase = dtb.Rows(0)("data_base")
                DadosAberturaCaixa.Fechado = dtb.Rows(0)("fechado")
                DadosAberturaCaixa.TrocoAbertura = dtb.Rows(0)("troco")
                DadosAberturaCaixa.PeriodoAbertura = dtb.Rows(0)("periodo")
                DadosAberturaCaixa.NumeroFechamento = dtb.Rows(0)("numero_fechamento")
                DadosAberturaCaixa.CodigoGerente = dtb.Rows(0)("codigo_gerente")
                DadosAberturaCaixa.NomeGerente = dtb.Rows(0)("nome_gerente")
                DadosAberturaCaixa.Sequencia = dtb.Rows(0)("sequencia_cx")
                DadosAberturaCaixa.Integracao = dtb.Rows(0)("integracao")
                dtb = Nothing
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the period is copied from the first pre-reconciliation row found for this opening
    ''' number.
    ''' </summary>
    Public Function CarregaInformacoesPreConciliacaoCaixa() As Boolean
        Try
            Dim dtb As New DataTable
            dtb = RealizaConecaoMysqlDataTable("select * from gw_preconciliacao" & " where idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_abertura='" & EscapaSql(_numeroFechamento) & "'")
            If dtb.Rows.Count > 0 Then
                DadosPreConciliacaoCaixa.Periodo = dtb.Rows(0)("periodo")
                dtb = Nothing
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the movement rows in the inclusive date range that carry a pendura amount.
    ''' </summary>
    Public Function CarregaInformacoesPenduraPeriodo() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_recebimento_mov where excluido=0 and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "' and pendura>0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This is the same period filter as the pendura query, but it selects rows with a courtesy
    ''' amount.
    ''' </summary>
    Public Function CarregaInformacoesCortesiaPeriodo() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_recebimento_mov where excluido=0 and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "' and cortesia>0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With no GROUP BY, this returns a single row of totals for the range. When nothing matches,
    ''' the sums come back null.
    ''' </summary>
    Public Function CarregaInformacoesRecebimentosCaixaVB6() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select id,sum(dinheiro) as dinheiro,sum(cheque) as cheque,sum(cartao) as cartao,sum(ticket) as ticket,sum(liquido) as liquido,sum(cortesia) as cortesia, sum(pendura) as pendura from gw_recebimento_mov where excluido=0 and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' and idloja='" & EscapaSql(_idLojaCadastro) & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Totals valor for each description and type, counting only detail lines that are closed and
    ''' written off for this closing.
    ''' </summary>
    Public Function CarregaRecebimentosAgrupados() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select descricao,tipo,sum(valor) as valor,fechado from gw_caixa_detalha where excluido=0 and fechado=1 and baixa=1 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "' group by  descricao,tipo order by descricao")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same filters as the grouped query but returns the individual lines for one
    ''' description and type, so it lists the lines behind a single grouped total.
    ''' </summary>
    Public Function CarregaRecebimentosDetalahado(ByVal descricaoRecebimento As String, ByVal especieRecebimento As String) As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select descricao,tipo,valor,fechado from gw_caixa_detalha where excluido=0 and fechado=1 and baixa=1 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaSql(_numeroFechamento) & "' and descricao='" & EscapaSql(descricaoRecebimento) & "' and tipo='" & EscapaSql(especieRecebimento) & "' order by descricao")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
