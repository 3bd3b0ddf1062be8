' Turns the per-payment-type totals of one store's cash-register closing into credit entries in
' gw_financeiro_preconciliacao, and reads those entries back for a grid. The store id and closing
' number fields scope every query. GravaLancamentoComBaseDoCaixa fills the shared Lancamento
' object one source row at a time. It uses FormasPagamento to look up fee, settlement days, bank
' and ledger plans, then passes each filled entry to GravaLancamentoFinanceiro, which inserts a
' row to obtain an id and then updates all of its columns. Financeiro, Lancamento and
' FormasPagamento are dereferenced directly, so they must hold instances before the writing
' methods run.
Imports MySql.Data.MySqlClient

Partial Public Class cls_financeiro_conciliacao_caixa

    ''' <summary>
    ''' Receives the financial and registration sectors of each entry, and supplies the sector names
    ''' written to the row; its sector settings change on every call to GravaLancamentoFinanceiro.
    ''' </summary>
    Private Financeiro As cls_financeiro_contas
    ''' <summary>
    ''' Entry currently being written: GravaLancamentoFinanceiro takes every column value from here,
    ''' so callers fill it first, and its IdLancamentoFinanceiro decides between inserting a new row
    ''' and updating an existing one.
    ''' </summary>
    Public Lancamento As cls_financeiro_conciliacao_lancamento
    ''' <summary>
    ''' Reloaded for each source row by store, description and type; its loaded fee, days, bank,
    ''' ticket weekday and plans feed the entry.
    ''' </summary>
    Private FormasPagamento As cls_cadastro_formas_recebimento
    ''' <summary>
    ''' Created on demand inside GravaLancamentoFinanceiro when still Nothing.
    ''' </summary>
    Private Utilitarios As cls_utilitarios

    ''' <summary>
    ''' Scope of all queries here; the string-built queries treat Nothing as an empty string before
    ''' escaping.
    ''' </summary>
    Private _idLojaCadastro, _numeroFechamento As String

    ''' <summary>
    ''' Ignores rows flagged excluido=1, so after a failed import has marked this closing's credit
    ''' rows deleted, this returns False again.
    ''' </summary>
    Public Function VerificaSeJaFoiCarregadoLancamentoFincanceiro() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_financeiro_preconciliacao where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_fechamento='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "' and credito_debito='CREDITO'")
            If dt.Rows.Count > 0 Then
                dt = Nothing
                Return True
            End If
            dt = Nothing
            Return False
        Catch ex As Exception
            ' Rethrows as a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the source totals whose numero_abertura equals the closing number and writes one
    ''' credit entry per row, in the order the query returns them; with no source rows nothing is
    ''' written and True is still returned.
    ''' </summary>
    Public Function GravaLancamentoComBaseDoCaixa() As Boolean
        Try
            ' Kept outside the loop, but it is read only in the iteration where it was just
            ' assigned, so no discount leaks between rows.
            Dim valorDesconto As Double = 0
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select * from gw_preconciliacao where idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_abertura='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "'")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Lancamento is reused for every row, so each field written downstream is set
                    ' again here; a field left unset would carry the previous row's value.
                    Lancamento.Periodo = dt.Rows(i)("periodo")
                    Lancamento.SetorFinanceiro = SetorFinanceiro.CREDITO
                    Lancamento.IdCredorDevedor = dt.Rows(i)("id_pag")
                    Lancamento.Fantasia = dt.Rows(i)("descricao_pag")
                    Lancamento.Razao = dt.Rows(i)("tipo_pag")
                    ' Lookup key for the payment form; CarregaVariaveisFormaRecebimento(True) must
                    ' run before the fee, days, bank, plans and ticket weekday are read below.
                    FormasPagamento.IdLojaCadastro = _idLojaCadastro
                    FormasPagamento.DescricaoFormaRecebimento = dt.Rows(i)("descricao_pag")
                    FormasPagamento.TipoFormaRecebimento = dt.Rows(i)("tipo_pag")
                    FormasPagamento.CarregaVariaveisFormaRecebimento(True)
                    ' Clearing the id makes GravaLancamentoFinanceiro insert a fresh row instead
                    ' of overwriting the row written by the previous iteration.
                    Lancamento.IdLancamentoFinanceiro = ""
                    Lancamento.DiaSemana = FormasPagamento.DiaSemanaTicket
                    Lancamento.Plano1 = FormasPagamento.Plano1
                    Lancamento.Plano2 = FormasPagamento.Plano2
                    Lancamento.Plano3 = FormasPagamento.Plano3
                    Lancamento.Plano4 = FormasPagamento.Plano4
                    Lancamento.TaxaDesconto = FormasPagamento.TaxaDesconto
                    Lancamento.ValorBruto = dt.Rows(i)("valor")
                    Lancamento.DiasRecebimento = FormasPagamento.DiasRecebimentos
                    Lancamento.DataEmissao = dt.Rows(i)("data_abertura")
                    Lancamento.IdBanco = FormasPagamento.IdBanco
                    Lancamento.Banco = FormasPagamento.Banco
                    Lancamento.Observacao = ""
                    Lancamento.NumeroFechamento = _numeroFechamento
                    Lancamento.SetorCadastro = SetorCadastro.RECEBIMENTOS
                    Lancamento.DataAberturaCaixa = dt.Rows(i)("data_abertura")
                    Lancamento.NumeroCaixaMovimento = dt.Rows(i)("numero_caixa")
                    ' Defaults assume no fee: zero discount and net equal to gross, replaced only
                    ' when the form's fee is numeric and positive.
                    Lancamento.Acrescimo = "0"
                    Lancamento.Desconto = "0"
                    Lancamento.Liquido = dt.Rows(i)("valor")
                    ' Example: for a gross value of 200, if CalculaPorcentagemValorReal returns 5,
                    ' Desconto becomes 5 and Liquido 195; a fee of zero or non-numeric text keeps
                    ' Desconto 0 and Liquido 200.
                    If IsNumeric(FormasPagamento.TaxaDesconto) Then
                        If CDbl(FormasPagamento.TaxaDesconto) > 0 Then
                            valorDesconto = CalculaPorcentagemValorReal(dt.Rows(i)("valor"), FormasPagamento.TaxaDesconto)
                            Lancamento.Desconto = valorDesconto
                            Lancamento.Liquido = CDbl(dt.Rows(i)("valor")) - valorDesconto
                        End If
                    End If
                    ' Due date starts at the opening date; with 30 settlement days an opening on
                    ' day D becomes D+30, and zero or non-numeric days leave it on D.
                    Lancamento.DataVencimento = dt.Rows(i)("data_abertura")
                    If IsNumeric(FormasPagamento.DiasRecebimentos) Then
                        If FormasPagamento.DiasRecebimentos > 0 Then
                            Lancamento.DataVencimento = DateAdd(DateInterval.Day, CDbl(FormasPagamento.DiasRecebimentos), CDate(dt.Rows(i)("data_abertura")))
                            ' Ticket forms with a weekday configured, and only when settlement
                            ' days are positive, ask CalculaDiaRecebimentoTicket for the receipt
                            ' date; if that result is not a date, the plain day offset is used
                            ' again.
                            If dt.Rows(i)("tipo_pag") = "TICKET" And Not FormasPagamento.DiaSemanaTicket = "" Then
                                Lancamento.DataVencimento = Utilitarios.CalculaDiaRecebimentoTicket(dt.Rows(i)("descricao_pag"), CDate(dt.Rows(i)("data_abertura")), True, "")
                                If Not IsDate(Lancamento.DataVencimento) Then
                                    Lancamento.DataVencimento = DateAdd(DateInterval.Day, CDbl(FormasPagamento.DiasRecebimentos), CDate(dt.Rows(i)("data_abertura")))
                                End If
                            End If
                        End If
                    End If
                    ' Caixa totals carry no customer; GravaLancamentoFinanceiro turns the empty
                    ' code into "0".
                    Lancamento.CodigoCliente = ""
                    Lancamento.NomeClienteFantasia = ""
                    Lancamento.RazaoSocialCliente = ""
                    ' The loop stops at the first failed entry. Rows written by earlier iterations
                    ' are marked deleted below, so the next opening imports all totals again.
                    If Not GravaLancamentoFinanceiro() Then Throw New Exception("Error ao gravar registro no setor financeiro,operação cancelada!")
                Next
            End If
            Return True
        Catch ex As Exception
            ' This cleanup is parameterized and flags every non-deleted CREDITO row of this store
            ' and closing, including rows that existed before this call, stamped with the opening
            ' operator and current time.
            ConsultaMysqlParametros("update gw_financeiro_preconciliacao set excluido=1,codigo_operador=@p0,nome_operador=@p1,data_atualizacao=@p2 where excluido=0 and idloja=@p3 and numero_fechamento=@p4 and credito_debito='CREDITO'", CodigoUsuarioAbertura, NomeUsuarioAbertura, ObterDataHoraPadraoMysql(), _idLojaCadastro, _numeroFechamento)
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes Lancamento as one pre-reconciliation row in two steps: a minimal insert obtains the
    ''' id, then a single update sets every column. lancamentoDebitoManual goes to pagamento_manual.
    ''' All validation happens before the insert, so a rejected entry leaves no row behind.
    ''' </summary>
    Public Function GravaLancamentoFinanceiro(Optional ByVal lancamentoDebitoManual As Boolean = False) As Boolean
        Try
            ' These sectors must be set before ObterNomeSetorCadastro and
            ' ObterNomeSetorFincanceiro are read below.
            Financeiro.DadosGerais.SetorFinaceiro = Lancamento.SetorFinanceiro
            Financeiro.CredorDevedor.SetorCadastro = Lancamento.SetorCadastro
            ' Non-numeric ids and amounts become "0" so the quoted numeric columns in the update
            ' receive a number; a non-numeric movement number falls back to NumeroCaixa instead.
            If Not IsNumeric(Lancamento.DiasRecebimento) Then Lancamento.DiasRecebimento = "0"
            If Not IsNumeric(Lancamento.Desconto) Then Lancamento.Desconto = "0"
            If Not IsNumeric(Lancamento.TaxaDesconto) Then Lancamento.TaxaDesconto = "0"
            If Not IsNumeric(Lancamento.Acrescimo) Then Lancamento.Acrescimo = "0"
            If Not IsNumeric(Lancamento.IdBanco) Then Lancamento.IdBanco = "0"
            If Not IsNumeric(Lancamento.NumeroCaixaMovimento) Then Lancamento.NumeroCaixaMovimento = NumeroCaixa
            If Not IsNumeric(Lancamento.CodigoCliente) Then Lancamento.CodigoCliente = "0"
            If Not IsNumeric(Lancamento.IdVinculado) Then Lancamento.IdVinculado = "0"
            If Not IsNumeric(Lancamento.IdCredorDevedor) Then Lancamento.IdCredorDevedor = "0"
            If Not IsNumeric(Lancamento.IdLancamentoCaixa) Then Lancamento.IdLancamentoCaixa = "0"

            Dim setorCadastro As String = Financeiro.ObterNomeSetorCadastro()
            Dim setorCadastroPag As String = ""
            ' For debits, the registration sector is switched to the creditor's to obtain a second
            ' name for setor_cadastropag, and Financeiro keeps that sector afterwards; credits
            ' leave setor_cadastropag empty.
            If Lancamento.SetorFinanceiro = SetorFinanceiro.DEBITO Then
                Financeiro.CredorDevedor.SetorCadastro = Lancamento.SetorCadastroCredor
                setorCadastroPag = Financeiro.ObterNomeSetorCadastro()
            End If
            ' Example: an emission date on day D with a due date of D-1 fails here; a due date
            ' equal to the emission date passes.
            If Not IsDate(Lancamento.DataEmissao) Then Throw New Exception("Data de emissão inválida,operação cancelada!")
            If Not IsDate(Lancamento.DataVencimento) Then Throw New Exception("Data de vencimento inválida,operação cancelada!")
            If CDate(Lancamento.DataVencimento) < CDate(Lancamento.DataEmissao) Then Throw New Exception("Data de vencimento inferior a data de emissão,operação cancelada!")
            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            ' Notes are stored without accents, right-trimmed and cut to their first 100
            ' characters.
            Lancamento.Observacao = Mid(RTrim(RemoveAcentos(Lancamento.Observacao)), 1, 100)
            Dim escapaTexto = Function(valor As String) MySqlHelper.EscapeString(If(valor, ""))
            Dim dt As New DataTable
            ' An empty or non-numeric id means a new entry; after the insert, the newest
            ' non-deleted row for this store, register, operator and closing is taken as the one
            ' just created.
            If Not IsNumeric(Lancamento.IdLancamentoFinanceiro) Then
                ' The Boolean flag is concatenated as its True/False text.
                RealizaConecaoMysqlDataTable("insert into gw_financeiro_preconciliacao (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,pagamento_manual) values ('" & escapaTexto(_idLojaCadastro) & "','" & escapaTexto(NumeroCaixa) & "','" & escapaTexto(CodigoUsuarioAbertura) & "','" & escapaTexto(NomeUsuarioAbertura) & "','" & escapaTexto(Lancamento.NumeroFechamento) & "'," & lancamentoDebitoManual & ")")
                dt = RealizaConecaoMysqlDataTable("select id from gw_financeiro_preconciliacao where excluido=0 and idloja='" & escapaTexto(_idLojaCadastro) & "' and numero_caixa='" & escapaTexto(NumeroCaixa) & "' and codigo_operador='" & escapaTexto(CodigoUsuarioAbertura) & "' and numero_fechamento='" & escapaTexto(Lancamento.NumeroFechamento) & "' order by id desc limit 0,1")
                If dt.Rows.Count > 0 Then
                    Lancamento.IdLancamentoFinanceiro = dt.Rows(0)("id")
                Else
                    ' Raised when no matching row comes back; the row inserted just before is left
                    ' in place with only its key columns set.
                    Throw New Exception("Não foi possível selecionar o id de lancamento,operação cancelada!")
                End If
            End If
            ' Amounts pass through FormataMoedaMysql and dates through FormataDataMysql. The
            ' emission date fills both data_deposito and data_base_abertura, the due date fills
            ' data_compensacao, and IdCredorDevedor fills both id_credordevedor and iddevedorpag.
            ' nome_empresa is looked up from the store id.
            RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set codigo_operador='" & escapaTexto(CodigoUsuarioAbertura) & "'" & _
                                                                                                ",nome_operador='" & escapaTexto(NomeUsuarioAbertura) & "'" & _
                                                                                                ",data_atualizacao='" & ObterDataHoraPadraoMysql() & "'" & _
                                                                                                ",credito_debito='" & escapaTexto(Financeiro.ObterNomeSetorFincanceiro) & "'" & _
                                                                                                ",id_credordevedor='" & Lancamento.IdCredorDevedor & "'" & _
                                                                                                ",fantasia='" & escapaTexto(Lancamento.Fantasia) & "'" & _
                                                                                                ",razao='" & escapaTexto(Lancamento.Razao) & "'" & _
                                                                                                ",plano1='" & escapaTexto(Lancamento.Plano1) & "'" & _
                                                                                                ",plano2='" & escapaTexto(Lancamento.Plano2) & "'" & _
                                                                                                ",plano3='" & escapaTexto(Lancamento.Plano3) & "'" & _
                                                                                                ",plano4='" & escapaTexto(Lancamento.Plano4) & "'" & _
                                                                                                ",taxa_desconto='" & FormataMoedaMysql(Lancamento.TaxaDesconto) & "'" & _
                                                                                                ",valor_bruto='" & FormataMoedaMysql(Lancamento.ValorBruto) & "'" & _
                                                                                                ",desconto='" & FormataMoedaMysql(Lancamento.Desconto) & "'" & _
                                                                                                ",acrescimo='" & FormataMoedaMysql(Lancamento.Acrescimo) & "'" & _
                                                                                                ",liquido='" & FormataMoedaMysql(Lancamento.Liquido) & "'" & _
                                                                                                ",dias_recebimento='" & Lancamento.DiasRecebimento & "'" & _
                                                                                                ",data_deposito='" & FormataDataMysql(Lancamento.DataEmissao) & "'" & _
                                                                                                ",id_banco='" & Lancamento.IdBanco & "'" & _
                                                                                                ",banco='" & escapaTexto(Lancamento.Banco) & "'" & _
                                                                                                ",observacao='" & escapaTexto(Lancamento.Observacao) & "'" & _
                                                                                                ",numero_fechamento='" & escapaTexto(Lancamento.NumeroFechamento) & "'" & _
                                                                                                ",setor_cadastro='" & escapaTexto(setorCadastro) & "'" & _
                                                                                                ",data_base_abertura='" & FormataDataMysql(Lancamento.DataEmissao) & "'" & _
                                                                                                ",numero_caixamov='" & Lancamento.NumeroCaixaMovimento & "'" & _
                                                                                                ",idvinculado='" & Lancamento.IdVinculado & "'" & _
                                                                                                ",data_compensacao='" & FormataDataMysql(Lancamento.DataVencimento) & "'" & _
                                                                                                ",codigo_cliente='" & Lancamento.CodigoCliente & "'" & _
                                                                                                ",nome_fantasia='" & escapaTexto(Lancamento.NomeClienteFantasia) & "'" & _
                                                                                                ",razao_social='" & escapaTexto(Lancamento.RazaoSocialCliente) & "'" & _
                                                                                                ",dia_semana='" & escapaTexto(Lancamento.DiaSemana) & "'" & _
                                                                                                ",plano1desconto='" & escapaTexto(Lancamento.Plano1Despesa) & "'" & _
                                                                                                ",plano2desconto='" & escapaTexto(Lancamento.Plano2Despesa) & "'" & _
                                                                                                ",plano3desconto='" & escapaTexto(Lancamento.Plano3Despesa) & "'" & _
                                                                                                ",plano4desconto='" & escapaTexto(Lancamento.Plano4Despesa) & "'" & _
                                                                                                ",setor_cadastropag='" & escapaTexto(setorCadastroPag) & "'" & _
                                                                                                ",iddevedorpag='" & Lancamento.IdCredorDevedor & "'" & _
                                                                                                ",devedorpag='" & escapaTexto(Lancamento.FantasiaCredor) & "'" & _
                                                                                                ",razao_pagamento='" & escapaTexto(Lancamento.RazaoCredor) & "'" & _
                                                                                                ",id_lancamento_caixa='" & Lancamento.IdLancamentoCaixa & "'" & _
                                                                                              ",periodo='" & escapaTexto(Lancamento.Periodo) & "'" & _
                                                                                              ",nome_empresa='" & escapaTexto(Utilitarios.ObterNomeEmpresaPeloCodigoInformado(_idLojaCadastro)) & "' where id='" & escapaTexto(Lancamento.IdLancamentoFinanceiro) & "'")
            ' Returns True only after both statements complete; any failure reaches the caller as
            ' an exception, never as False.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a typed 21-column table of this closing's non-deleted credit entries in id order,
    ''' which follows the order in which they were inserted.
    ''' </summary>
    Public Function CarregaInformacoesGridLancamentoCredito() As DataTable
        Try
            ' The column order declared below must match the argument order of table.Rows.Add,
            ' because values are assigned by position.
            Dim dt, table As New DataTable
            table.Columns.Add("id", GetType(Double))
            table.Columns.Add("Operador", GetType(String))
            table.Columns.Add("Id Credor/Devedor", GetType(String))
            table.Columns.Add("Forma Recebimento", GetType(String))
            table.Columns.Add("Espécie", GetType(String))
            table.Columns.Add("Taxa%", GetType(Double))
            table.Columns.Add("Valor Bruto", GetType(Double))
            table.Columns.Add("Desconto", GetType(Double))
            table.Columns.Add("Acrêscimo", GetType(Double))
            table.Columns.Add("Líquido", GetType(Double))
            table.Columns.Add("Data Emissão", GetType(Date))
            table.Columns.Add("Dia Depósito", GetType(String))
            table.Columns.Add("Dias Rec.", GetType(Double))
            table.Columns.Add("Data Recebimento", GetType(Date))
            table.Columns.Add("Observação", GetType(String))
            table.Columns.Add("id Banco", GetType(Double))
            table.Columns.Add("Instituição", GetType(String))
            table.Columns.Add("Plano 1", GetType(String))
            table.Columns.Add("Plano 2", GetType(String))
            table.Columns.Add("Plano 3", GetType(String))
            table.Columns.Add("Plano 4", GetType(String))
            ' Same filter as VerificaSeJaFoiCarregadoLancamentoFincanceiro, so the grid shows
            ' exactly the rows that check counts.
            dt = RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & MySqlHelper.EscapeString(If(_idLojaCadastro, "")) & "' and numero_fechamento='" & MySqlHelper.EscapeString(If(_numeroFechamento, "")) & "' and credito_debito='CREDITO' order by id asc")
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' For imported caixa totals, "Forma Recebimento" shows the fantasia column,
                    ' which holds the payment description, and "Espécie" shows razao, which holds
                    ' the payment type.
                    table.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("nome_operador"), dt.Rows(i)("id_credordevedor"), dt.Rows(i)("fantasia"), dt.Rows(i)("razao"), dt.Rows(i)("taxa_desconto"), dt.Rows(i)("valor_bruto"), dt.Rows(i)("desconto"), dt.Rows(i)("acrescimo"), dt.Rows(i)("liquido"), dt.Rows(i)("data_base_abertura"), dt.Rows(i)("dia_semana"), dt.Rows(i)("dias_recebimento"), dt.Rows(i)("data_compensacao"), dt.Rows(i)("observacao"), dt.Rows(i)("id_banco"), dt.Rows(i)("banco"), dt.Rows(i)("plano1"), dt.Rows(i)("plano2"), dt.Rows(i)("plano3"), dt.Rows(i)("plano4"))
                Next
            End If
            ' Returns an empty table with all its columns when the closing has no credit entries.
            Return table
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
