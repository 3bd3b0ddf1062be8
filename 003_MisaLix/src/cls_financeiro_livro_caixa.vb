Imports MySql.Data.MySqlClient

''' <summary>
''' Methods of this class share state through its fields: callers fill DadosConta (and, for the
''' detailed ledger, DataInicial, DataFinal and UtilitariosBarra) before calling, and several
''' methods reuse the same contasFinanceira and contaBancaria instances. Values loaded by one call
''' stay in those objects for the next call.
''' </summary>
Public Class cls_financeiro_livro_caixa
    ''' <summary>
    ''' Shared account object. GravaBaixa either fills it by hand for transfers and adjustments or
    ''' loads it with CarregaVariaveisConta. CarregaLivroCaixaDetalhado reloads it for every ledger
    ''' row, so after a report it holds the last row's account, not the one GravaBaixa last used.
    ''' </summary>
    Dim contasFinanceira As New cls_financeiro_contas
    ''' <summary>
    ''' Shared bank object. It is queried with ConsultaBanco for the current balance and limit, and
    ''' GravaBaixa writes the new balance back through it with GravaDados.
    ''' </summary>
    Dim contaBancaria As New cls_cadastro_bancos
    Dim utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Input record read by every method: company id, bank code, account number, amounts, dates and
    ''' operation sector. GravaBaixa also writes back into it: defaults for discount and surcharge,
    ''' cleaned ObsBaixa, SetorOperacao and the new IdLivroCaixa.
    ''' </summary>
    Public DadosConta As New cls_financeiro_livro_caixa_dados
    Property IdlojaCadastro As String
    ''' <summary>
    ''' DataInicial and DataFinal are read through their backing fields only by
    ''' CarregaLivroCaixaDetalhado, which walks every day from the first to the last inclusive.
    ''' </summary>
    Property DataInicial As Date
    Property DataFinal As Date
    ''' <summary>
    ''' Optional progress-bar helper for CarregaLivroCaixaDetalhado; when it is Nothing, no progress
    ''' is reported.
    ''' </summary>
    Property UtilitariosBarra As cls_utilitarios
    ''' <summary>
    ''' Written by ObterUltimaDataAcerto each time it finds an adjustment row, holding that row's
    ''' saldo. CarregaLivroCaixaDetalhado reads it right after such a call to reset its running
    ''' balance. When no adjustment is found it keeps the value from the previous successful call.
    ''' </summary>
    Property SaldoAnteriorAcerto As Decimal
    ''' <summary>
    ''' Posts one payment or receipt to the cash book. It validates DadosConta, resolves the account
    ''' data, reads the bank's current balance and applies the net value. It then inserts a
    ''' cash-book row, finds its id, fills it with all details and stores the new bank balance.
    ''' Finally it marks the account as compensated unless it is a transfer. Returns True on
    ''' success; every failure surfaces as an Exception carrying a message.
    ''' </summary>
    Public Function GravaBaixa() As Boolean
        Try
            Dim tabela01 As DataTable
            Dim saldoBanco As Double = 0, saldoatual As Double = 0
            ' A non-numeric surcharge or discount is replaced by zero rather than rejected. Bank
            ' code, company id, account number and both amounts must be numeric, and the last
            ' three strictly above zero.
            If Not IsNumeric(DadosConta.Acrescimo) Then DadosConta.Acrescimo = "0"
            If Not IsNumeric(DadosConta.CodigoBanco) Then Throw New Exception("Código do Banco não foi informado,operação cancelada!")
            If Not IsDate(DadosConta.DataCompensacao) Then Throw New Exception("Data de compensação inválida,operação cancelada!")
            If Not IsNumeric(DadosConta.Desconto) Then DadosConta.Desconto = "0"
            If DadosConta.Especie = "" Then Throw New Exception("Espécie da forma de pagamento/recebimento não foi informada,operação cancelada!")
            If DadosConta.FormaPagamento = "" Then Throw New Exception("Forma de pagamento/recebimento não foi informada,operação cancelada!")
            If Not IsNumeric(DadosConta.IdLojaCadastro) Then Throw New Exception("Numero da empresa não foi informado,operação cancelada!")
            If Not IsNumeric(DadosConta.Liquido) Then Throw New Exception("Valor liquido da conta inválida,operação cancelada!")
            ' The numeric check comes first so that the <= 0 comparison never runs on text that
            ' cannot be converted.
            If DadosConta.Liquido <= 0 Then Throw New Exception("Valor liquido da conta inválida,operação cancelada!")
            If Not IsNumeric(DadosConta.NumeroConta) Then Throw New Exception("Numero da conta inválida,operação cancelada!")
            If DadosConta.NumeroConta <= 0 Then Throw New Exception("Numero da conta inválida,operação cancelada!")
            If Not IsNumeric(DadosConta.ValorBruto) Then Throw New Exception("Valor bruto da conta inválida,operação cancelada!")
            If DadosConta.ValorBruto <= 0 Then Throw New Exception("Valor bruto da conta inválida,operação cancelada!")
            ' Accents and apostrophes are stripped before storage. CarregaInformacoesGridProcura
            ' strips accents from its search text for the same reason, so history searches can
            ' match.
            DadosConta.ObsBaixa = RemoveAcentos(utilitarios.RemoveApostrofo(DadosConta.ObsBaixa))
            '############configura as variaveis da conta que será baixada####################
            contasFinanceira.DadosGerais.IdLojaCadastro = DadosConta.IdLojaCadastro
            contasFinanceira.DadosGerais.SetorFinaceiro = DadosConta.SetorFinanceiro
            ' IdConta must be set before CarregaVariaveisConta is called in the non-transfer
            ' branch, because that call loads the account identified by these fields.
            contasFinanceira.DadosGerais.IdConta = DadosConta.NumeroConta
            '######################################################################
            '########################### verifica se é acerto de saldo###########################
            If DadosConta.SetorOperacao = LocalOperacaoFinanceiro.TRANSFERENCIA Or DadosConta.SetorOperacao = LocalOperacaoFinanceiro.ACERTOS Then
                ' Transfers and balance adjustments have no stored account to load, so the account
                ' fields are filled here by hand. Reference sector and registration sector are set
                ' to TRANSFERENCIA, the counterpart code to 0, and both emission and due date to
                ' the compensation date.
                contasFinanceira.DadosGerais.IdLojaCadastro = DadosConta.IdLojaCadastro
                contasFinanceira.DadosGerais.NumeroReferencia = DadosConta.NumeroConta
                contasFinanceira.DadosGerais.SetorReferencia = SetorReferenciaConta.TRANSFERENCIA
                contasFinanceira.DadosGerais.ObsConta = DadosConta.ObsBaixa
                contasFinanceira.DadosGerais.IdConta = DadosConta.NumeroConta
                contasFinanceira.CredorDevedor.CodigoCredorDevedor = 0
                contasFinanceira.CredorDevedor.Fantasia = "TRANSFERENCIA DE CONTA"
                contasFinanceira.CredorDevedor.RazaoSocial = "TRANSFERENCIA DE CONTA"
                contasFinanceira.CredorDevedor.SetorCadastro = SetorCadastro.TRANSFERENCIA
                ' Both dates take the compensation date. The update below writes DataVencimento
                ' into the vencimento column, so transfer rows show the compensation day as their
                ' due date.
                contasFinanceira.Datas.DataEmissao = DadosConta.DataCompensacao
                contasFinanceira.Datas.DataVencimento = DadosConta.DataCompensacao
                '############################################################
                DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS
            Else
                ''###########################carrega as variaveis da conta selecionada#############
                If Not contasFinanceira.CarregaVariaveisConta Then Throw New Exception("Não foi possível selecionar a conta de numero de controle: " & vbCrLf & DadosConta.NumeroConta & " ,operação cancelada!")
            End If
            '''''''''''''''''''''''''seleciona o saldo bancario''''''''''''''''''''''
            contaBancaria.IdLojaCadastro = DadosConta.IdLojaCadastro
            ' The bank must exist for this company; its current SaldoBanco becomes saldo_anterior
            ' of the new cash-book row.
            contaBancaria.CodigoBancoInterno = DadosConta.CodigoBanco
            If Not contaBancaria.ConsultaBanco Then Throw New Exception("Não foi possível selecionar o banco com o id: " & DadosConta.CodigoBanco & " ,operação cancelada!")
            saldoBanco = contaBancaria.SaldoBanco
            ' Credits add the net value and anything else subtracts it. Example: balance 1000 and
            ' Liquido 250 give 1250 for CREDITO and 750 for DEBITO.
            If DadosConta.SetorFinanceiro = SetorFinanceiro.CREDITO Then
                saldoatual = saldoBanco + DadosConta.Liquido
            Else
                saldoatual = saldoBanco - DadosConta.Liquido
            End If
            tabela01 = New DataTable
            ' The row is first inserted with only company, cash register and operator. Its id is
            ' read back by the query below, which takes the newest non-deleted row for the same
            ' company, register and operator (highest id).
            RealizaConecaoMysqlDataTable("insert into gw_financeiro_livrocaixa (idloja,numero_caixa,codigo_operador,nome_operador) values ('" & DadosConta.IdLojaCadastro & "','" & numeroCaixa & "','" & codigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "')")
            '###############################################################################
            tabela01 = RealizaConecaoMysqlDataTable("select id from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and numero_caixa='" & numeroCaixa & "' and codigo_operador='" & codigoUsuarioAbertura & "' order by id desc limit 0,1")
            ' If the freshly inserted row cannot be found, the posting stops before the bank
            ' balance or the account are touched.
            If tabela01.Rows.Count > 0 Then
                ' After the id is captured, the next update fills the row with the account,
                ' counterpart, chart-of-accounts levels, bank, before and after balances, amounts
                ' and dates. It also writes local_operacao, which is always CONTAS after the
                ' branch above, and historico, which holds the first 100 characters of ObsBaixa.
                DadosConta.IdLivroCaixa = tabela01.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o registro no livro caixa,operação cancelada!")
            End If
            '###############################################################################
            RealizaConecaoMysqlDataTable("update gw_financeiro_livrocaixa set numero_referencia='" & contasFinanceira.DadosGerais.NumeroReferencia & "',setor_referencia='" & contasFinanceira.ObterNomeSetorReferencia & "',obs='" & contasFinanceira.DadosGerais.ObsConta & "',numero_conta='" & contasFinanceira.DadosGerais.IdConta & "',codigo_credordevedor='" & contasFinanceira.CredorDevedor.CodigoCredorDevedor & "',nome_fantasia='" & contasFinanceira.CredorDevedor.Fantasia & "',sobrenome_razao='" & contasFinanceira.CredorDevedor.RazaoSocial & "',plano1='" & contasFinanceira.CredorDevedor.PlanoConta1 & "',plano2='" & contasFinanceira.CredorDevedor.PlanoConta2 & "',plano3='" & contasFinanceira.CredorDevedor.PlanoConta3 & "',plano4='" & contasFinanceira.CredorDevedor.PlanoConta4 & "',id_banco='" & contaBancaria.CodigoBancoInterno & "',banco='" & contaBancaria.NomeInstituicao & "',setor_financeiro='" & contasFinanceira.ObterNomeSetorFincanceiro & "',saldo_anterior='" & FormataMoedaMysql(saldoBanco) & "',valor_bruto_conta='" & FormataMoedaMysql(DadosConta.ValorBruto) & "',desconto='" & FormataMoedaMysql(DadosConta.Desconto) & "',acrescimo='" & FormataMoedaMysql(DadosConta.Acrescimo) & "',liquido_conta='" & FormataMoedaMysql(DadosConta.Liquido) & "',saldo_atual='" & FormataMoedaMysql(saldoatual) & "',data_atualizacao='" & ObterDataHoraPadraoMysql() & "',data_lancamento='" & ObterDataAtualPadraoMysql() & "',datahora_lancamento='" & ObterDataHoraPadraoMysql() & "',setor_cadastro='" & contasFinanceira.ObterNomeSetorCadastro & "',vencimento='" & FormataDataMysql(contasFinanceira.Datas.DataVencimento) & "',especie='" & DadosConta.Especie & "',numero_cheque='" & "" & "',data_compensacao='" & FormataDataMysql(DadosConta.DataCompensacao) & "',local_operacao='" & ObterNomeSetorOperacao() & "',historico='" & Mid(DadosConta.ObsBaixa, 1, 100) & "',controle_cheque='" & "0" & "',forma_pagamento='" & DadosConta.FormaPagamento & "' where id='" & DadosConta.IdLivroCaixa & "'")
            '####################atualiza saldo na conta bancaria###############################
            contaBancaria.SaldoBanco = saldoatual
            ' The bank's stored balance becomes the saldoatual written into the cash-book row, so
            ' saldo_anterior plus or minus liquido_conta equals the new bank balance.
            If Not contaBancaria.GravaDados Then Throw New Exception("Erro ao gravar o saldo na conta bancária,operação cancelada!")
            '#################################################################################
            If contasFinanceira.DadosGerais.SetorReferencia = SetorReferenciaConta.TRANSFERENCIA Then
                '############fica como esta pois já esta marcado para compensado############### 
            Else
                ' Only accounts whose reference sector is not TRANSFERENCIA are flagged
                ' compensated here. Both the transfer and the adjustment path set TRANSFERENCIA
                ' above, so neither reaches this update. The flag records the compensation date,
                ' the operator and the bank.
                RealizaConecaoMysqlDataTable("update gw_financeiro_contas set compensado=1,data_compesado='" & FormataDataMysql(DadosConta.DataCompensacao) & "',codigo_operadorcompensado='" & codigoUsuarioAbertura & "',nome_operadorcompensado='" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "',datahora_compensado='" & ObterDataHoraPadraoMysql() & "',id_banco='" & contaBancaria.CodigoBancoInterno & "',banco='" & contaBancaria.NomeInstituicao & "' where id='" & DadosConta.NumeroConta & "'")
            End If
            Return True
        Catch ex As Exception
            ' Any exception is replaced by a new plain Exception with the same message, so callers
            ' see only the text, not the original type.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes cash-book postings by setting excluido=1 with a reason, timestamp and operator.
    ''' The branch is chosen from the row named by IdLivroCaixa. Balances computed later by
    ''' ObterSaldoBanco and the reports skip excluido rows, so deleted postings drop out of them.
    ''' </summary>
    Public Function ExcluiBaixa() As Boolean
        Try
            Dim tabela01, t2 As DataTable
            ' IdLivroCaixa must be numeric; the row is looked up by that id alone, without a
            ' company filter.
            If Not IsNumeric(DadosConta.IdLivroCaixa) Then Throw New Exception("Nº do livro caixa não foi informado,operação cancelada!")
            tabela01 = New DataTable
            tabela01 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where id='" & DadosConta.IdLivroCaixa & "'")
            If tabela01.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar o numero do livro caixa,operação cancelada!")
            ' Transfer and adjustment rows take the first branch; ordinary account postings take
            ' the Else branch, which also reopens the account.
            If tabela01.Rows(0).Item("setor_cadastro") = "TRANSFERENCIA" Or tabela01.Rows(0).Item("setor_cadastro") = "ACERTO" Or tabela01.Rows(0).Item("setor_referencia") = "TRANSFERENCIA" Then
                '##########################################################################################
                If tabela01.Rows(0).Item("setor_cadastro") = "TRANSFERENCIA" Or tabela01.Rows(0).Item("setor_referencia") = "TRANSFERENCIA" Then
                    '###buscando compensações existentes da transferencia e desmarcando-as###############
                    t2 = New DataTable
                    ' For transfers, every row with registration sector TRANSFERENCIA and the
                    ' given account number is deleted. Each row is deleted under its own company
                    ' id, so both sides of a transfer between companies are covered. The number
                    ' comes from DadosConta.NumeroConta, not from the loaded row, so the caller
                    ' must set it.
                    t2 = RealizaConecaoMysqlDataTable("select id,idloja from gw_financeiro_livrocaixa where setor_cadastro='" & "TRANSFERENCIA" & "' and numero_conta='" & DadosConta.NumeroConta & "'")
                    For i = 0 To t2.Rows.Count - 1
                        ' The reason is cut to its first 500 characters and escaped before it goes
                        ' into the statement.
                        RealizaConecaoMysqlDataTable("update gw_financeiro_livrocaixa set excluido=1,motivo='" & MySqlHelper.EscapeString(Mid(DadosConta.MotivoExclusao, 1, 500)) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "' where idloja='" & t2.Rows(i).Item("idloja") & "' and id='" & t2.Rows(i).Item("id") & "'")
                    Next
                    '#################marca a transferencia como excluída################################
                    RealizaConecaoMysqlDataTable("update gw_financeiro_transferencia set excluido=1,codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & DadosConta.NumeroConta & "'")
                Else
                    ' An adjustment that is not a transfer deletes only the single cash-book row
                    ' named by IdLivroCaixa within the company.
                    RealizaConecaoMysqlDataTable("update gw_financeiro_livrocaixa set excluido=1,motivo='" & MySqlHelper.EscapeString(Mid(DadosConta.MotivoExclusao, 1, 500)) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "' where idloja='" & DadosConta.IdLojaCadastro & "' and id='" & DadosConta.IdLivroCaixa & "'")
                End If
                '####################################################################################
            Else
                '##################################################################################
                tabela01 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and numero_conta='" & DadosConta.NumeroConta & "'")
                ' Ordinary postings: all live rows of this company for the account number are
                ' collected. Finding none aborts before anything is changed.
                If tabela01.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar o numero do livro caixa,operação cancelada!")
                '#################coloca todoas as linhas para o setor excluídos####################
                For i = 0 To tabela01.Rows.Count - 1
                    ' Transfer and adjustment rows that share the account number are left alone.
                    ' Only the remaining rows are deleted, with the reason stored in upper case.
                    If tabela01.Rows(i).Item("setor_cadastro") = "TRANSFERENCIA" Or tabela01.Rows(i).Item("setor_cadastro") = "ACERTO" Then
                    Else
                        RealizaConecaoMysqlDataTable("update gw_financeiro_livrocaixa set excluido=1,motivo='" & MySqlHelper.EscapeString(Mid(UCase(DadosConta.MotivoExclusao), 1, 500)) & "',datahora_excluido='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & codigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(nomeUsuarioAbertura) & "' where idloja='" & DadosConta.IdLojaCadastro & "' and id='" & tabela01.Rows(i).Item("id") & "'")
                    End If
                Next
                ' The account is flagged as not compensated again, so it can be posted anew
                ' through GravaBaixa.
                RealizaConecaoMysqlDataTable("update gw_financeiro_contas set compensado=0 where idloja='" & DadosConta.IdLojaCadastro & "' and id='" & DadosConta.NumeroConta & "'")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps DadosConta.SetorOperacao to the text stored in local_operacao. Any value not listed
    ''' falls out of the Select and the function returns Nothing.
    ''' </summary>
    Public Function ObterNomeSetorOperacao() As String
        ''' <summary>
        ''' defini o setor de operação do livro caixa
        ''' </summary>
        ''' <remarks></remarks>
        Try
            ' GravaBaixa and ObterNumeroLivroCaixa both depend on this text. The balance and
            ' report queries filter on local_operacao='CONTAS', so only rows written with CONTAS
            ' count toward balances.
            Select Case DadosConta.SetorOperacao
                Case LocalOperacaoFinanceiro.ACERTOS
                    Return "ACERTOS"
                Case LocalOperacaoFinanceiro.CONTAS
                    Return "CONTAS"
                Case LocalOperacaoFinanceiro.DESCOMPENSACAO
                    Return "DESCOMPENSACAO"
                Case LocalOperacaoFinanceiro.TRANSFERENCIA
                    Return "TRANSFERENCIA"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the latest data_base of a live adjustment row for the current bank and company
    ''' within the closed date range, or an empty string when there is none. Unlike
    ''' ObterUltimaDataAcerto, it does not touch _saldoAnteriorAcerto.
    ''' </summary>
    Public Function ObterUltimaDataAcertoPorIntervalo(dataInicial As String, dataFinal As String) As String
        Try
            Dim t1 As New DataTable
            t1 = RealizaConecaoMysqlDataTable("select saldo,data_base from gw_financeiro_saldo where codigo_banco='" & DadosConta.CodigoBanco & "' and idloja='" & DadosConta.IdLojaCadastro & "' and data_base>='" & FormataDataMysql(dataInicial) & "' and data_base<='" & FormataDataMysql(dataFinal) & "' and excluido=0 order by data_base desc limit 0,1")
            ' The value is returned through an implicit conversion to String; callers test the
            ' result with IsDate.
            If t1.Rows.Count > 0 Then Return t1.Rows(0).Item("data_base")
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Finds a live adjustment for the current bank and company, either exactly on dataBaseSaldo or
    ''' the latest one on or before it. It returns its date as a string or "" when there is none. As
    ''' a side effect it stores that row's saldo in _saldoAnteriorAcerto.
    ''' </summary>
    Public Function ObterUltimaDataAcerto(dataBaseSaldo As String, dataEspecifica As Boolean) As String
        Try
            Dim t1 As New DataTable
            If dataEspecifica = True Then
                ' With an exact date all candidates share one data_base, so ordering by id
                ' descending makes the newest adjustment of that day win.
                t1 = RealizaConecaoMysqlDataTable("select saldo,data_base from gw_financeiro_saldo where codigo_banco='" & DadosConta.CodigoBanco & "' and idloja='" & DadosConta.IdLojaCadastro & "' and data_base='" & FormataDataMysql(dataBaseSaldo) & "' and excluido=0 order by data_base,id desc limit 0,1")
            Else
                ' Without an exact date, the row with the latest date wins, and the newest id
                ' breaks ties on that date.
                t1 = RealizaConecaoMysqlDataTable("select saldo,data_base from gw_financeiro_saldo where codigo_banco='" & DadosConta.CodigoBanco & "' and idloja='" & DadosConta.IdLojaCadastro & "' and data_base<='" & FormataDataMysql(dataBaseSaldo) & "' and excluido=0 order by data_base desc,id desc limit 0,1")
            End If
            If t1.Rows.Count > 0 Then
                ' This assignment only happens when a row was found; callers that reset their
                ' balance from SaldoAnteriorAcerto must first check the returned date with IsDate.
                _saldoAnteriorAcerto = t1.Rows(0).Item("saldo")
                Return t1.Rows(0).Item("data_base")
            End If
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Computes the bank balance for DadosConta.CodigoBanco and IdLojaCadastro from the latest
    ''' adjustment plus the live CONTAS movements. By default it gives the balance at the start of
    ''' dataBaseSaldo, counting movements up to the previous day. forcaCalculoSaldoFinal includes
    ''' the day itself. forcaComOpcaoData only matters when no adjustment exists.
    ''' </summary>
    Public Function ObterSaldoBanco(dataBaseSaldo As String, Optional dataEspecifica As Boolean = False, Optional forcaCalculoSaldoFinal As Boolean = False, Optional forcaComOpcaoData As Boolean = False) As Double
        Try
            Dim acertos, lancamentos As New DataTable
            Dim saldoConta As Double = 0
            Dim dataFinal As Date
            ' dataBaseSaldo must be convertible to a Date; the implicit conversion throws
            ' otherwise.
            Dim dataInicial As Date = dataBaseSaldo
            Dim debito, credito As Double
            debito = 0
            credito = 0
            ' Example: for 05/03 without forcing, movements are counted up to 04/03, giving the
            ' opening balance of 05/03.
            If forcaCalculoSaldoFinal = False Then dataInicial = dataInicial.AddDays(-1)
            ' dataEspecifica only accepts an adjustment on exactly that day. Otherwise the
            ' adjustment with the highest id among those dated on or before the target is used,
            ' which is the most recently inserted, not necessarily the latest-dated one.
            If dataEspecifica = True Then
                acertos = RealizaConecaoMysqlDataTable("select saldo,data_base from gw_financeiro_saldo where codigo_banco='" & DadosConta.CodigoBanco & "' and idloja='" & DadosConta.IdLojaCadastro & "' and data_base='" & FormataDataMysql(dataBaseSaldo) & "' and excluido=0 order by data_base,id desc limit 0,1")
            Else
                acertos = RealizaConecaoMysqlDataTable("select saldo,data_base from gw_financeiro_saldo where codigo_banco='" & DadosConta.CodigoBanco & "' and idloja='" & DadosConta.IdLojaCadastro & "' and data_base<='" & FormataDataMysql(dataBaseSaldo) & "' and excluido=0 order by id desc limit 0,1")
            End If
            If acertos.Rows.Count > 0 Then
                '####################se a data do saldo for maior ou igual####################
                If CDate(acertos.Rows(0).Item("data_base")) < CDate(dataBaseSaldo) Then
                    ' Case 1, adjustment before the target: start from its saldo and add the
                    ' movements from the adjustment date itself through dataInicial. Example:
                    ' adjustment on 01/03 with saldo 500 and target 05/03 add rows dated 01/03 to
                    ' 04/03 to 500.
                    dataFinal = acertos.Rows(0).Item("data_base")
                    saldoConta = acertos.Rows(0).Item("saldo")
                    ' The range includes the adjustment day, so movements compensated on that day
                    ' are added on top of the adjusted saldo.
                    lancamentos = RealizaConecaoMysqlDataTable("select forma_pagamento,setor_financeiro,valor_bruto_conta,desconto,liquido_conta from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao>='" & FormataDataMysql(dataFinal) & "' and data_compensacao<='" & FormataDataMysql(dataInicial) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                    If lancamentos.Rows.Count > 0 Then
                        For i = 0 To lancamentos.Rows.Count - 1
                            ' Amount rule repeated in each loop: with a blank payment form, a
                            ' credit adds bruto minus desconto and a debit subtracts bruto.
                            ' Otherwise liquido_conta is used for both. Example: bruto 100 and
                            ' desconto 10 give +90 as a credit or -100 as a debit. Any sector
                            ' other than CREDITO counts as a debit.
                            If lancamentos.Rows(i).Item("forma_pagamento") = "" Then
                                If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                                    saldoConta += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                                    credito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                                Else
                                    saldoConta -= CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                                    debito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                                End If
                            Else
                                If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                                    saldoConta += CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                                    credito += lancamentos.Rows(i).Item("liquido_conta")
                                Else
                                    saldoConta -= CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                                    debito += lancamentos.Rows(i).Item("liquido_conta")
                                End If
                            End If
                        Next
                    End If
                    ' The adjusted result is returned here, so the later branches run only when
                    ' the adjustment falls on the target date itself.
                    Return saldoConta
                End If
                '###########################################################################
                If forcaCalculoSaldoFinal = True Then
                    ' Case 2, adjustment on the target date and forced: its saldo plus that single
                    ' day's movements, giving the closing balance of the adjustment day.
                    dataFinal = CDate(dataBaseSaldo)
                    dataInicial = dataFinal
                    saldoConta = acertos.Rows(0).Item("saldo")
                    lancamentos = RealizaConecaoMysqlDataTable("select forma_pagamento,setor_financeiro,valor_bruto_conta,desconto,liquido_conta from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao>='" & FormataDataMysql(dataFinal) & "' and data_compensacao<='" & FormataDataMysql(dataInicial) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                    If lancamentos.Rows.Count > 0 Then
                        For i = 0 To lancamentos.Rows.Count - 1
                            If lancamentos.Rows(i).Item("forma_pagamento") = "" Then
                                If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                                    saldoConta += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                                    credito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                                Else
                                    saldoConta -= CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                                    debito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                                End If
                            Else
                                If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                                    saldoConta += CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                                    credito += lancamentos.Rows(i).Item("liquido_conta")
                                Else
                                    saldoConta -= CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                                    debito += lancamentos.Rows(i).Item("liquido_conta")
                                End If
                            End If
                        Next
                    End If
                    Return saldoConta
                End If
                ' Case 3, adjustment on the target date and not forced: the adjusted saldo is
                ' returned unchanged as the opening balance of that day.
                Return acertos.Rows(0).Item("saldo")
            Else
                ' Case 4, no adjustment at all: the balance is rebuilt from zero out of every live
                ' CONTAS movement of this bank and company up to the day before the target.
                If forcaCalculoSaldoFinal = False Then
                    lancamentos = RealizaConecaoMysqlDataTable("select forma_pagamento,setor_financeiro,valor_bruto_conta,desconto,liquido_conta from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao<='" & FormataDataMysql(dataInicial) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                Else
                    ' When forced, forcaComOpcaoData keeps the date limit, up to the target day
                    ' itself since dataInicial was not shifted. Without it, every movement
                    ' regardless of date is summed, giving the all-time balance.
                    If forcaComOpcaoData = True Then
                        lancamentos = RealizaConecaoMysqlDataTable("select forma_pagamento,setor_financeiro,valor_bruto_conta,desconto,liquido_conta from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao<='" & FormataDataMysql(dataInicial) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                    Else
                        lancamentos = RealizaConecaoMysqlDataTable("select forma_pagamento,setor_financeiro,valor_bruto_conta,desconto,liquido_conta from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                    End If
                End If
            End If
            ' Only case 4 reaches this loop; cases 1 to 3 have already returned. saldoConta starts
            ' at 0 here.
            If lancamentos.Rows.Count > 0 Then
                For i = 0 To lancamentos.Rows.Count - 1
                    If lancamentos.Rows(i).Item("forma_pagamento") = "" Then
                        If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                            saldoConta += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                            credito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta")) - CDbl(lancamentos.Rows(i).Item("desconto"))
                        Else
                            saldoConta -= CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                            debito += CDbl(lancamentos.Rows(i).Item("valor_bruto_conta"))
                        End If
                    Else
                        If lancamentos.Rows(i).Item("setor_financeiro") = "CREDITO" Then
                            saldoConta += CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                            credito += lancamentos.Rows(i).Item("liquido_conta")
                        Else
                            saldoConta -= CDbl(lancamentos.Rows(i).Item("liquido_conta"))
                            debito += lancamentos.Rows(i).Item("liquido_conta")
                        End If
                    End If
                Next
            End If
            ' The result is a Double built by repeated addition, so values may carry binary
            ' rounding in the last decimal places.
            Return saldoConta
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a day-by-day detailed ledger for the bank in DadosConta from DataInicial to
    ''' DataFinal. Each movement becomes a row with entry, exit and running balance. Adjustments
    ''' found on later days reset the running balance and add a marker row. The opening and closing
    ''' balances and the limit are written only into the first row.
    ''' </summary>
    Public Function CarregaLivroCaixaDetalhado() As DataTable
        '#############Carrega o livro caixa de acordo com o padrao exigido#############
        Dim tabela01, linha As DataTable
        Dim dataInicial, dataEmissao, dataVencimento As Date
        Dim especie, obsCombo, nomeOperador As String
        Dim controleCheque As Integer
        Dim Limite, diferenca, saldoAtual, SaldoAnterior, valorLiquido As Decimal
        Dim pularData As Integer
        Dim dataBuscaAcerto As String
        Dim dataAcertoAnterior, dataAcertoAtual As String
        Try
            tabela01 = New DataTable
            linha = New DataTable
            ' Columns are positional: the Rows.Add calls below pass values in this exact order, so
            ' adding or moving a column requires changing every Rows.Add call.
            linha.Columns.Add("Check", GetType(String))
            linha.Columns.Add("Nº Ctrl", GetType(Double))
            linha.Columns.Add("Fantasia", GetType(String))
            linha.Columns.Add("Razão", GetType(String))
            linha.Columns.Add("Entrada", GetType(Double))
            linha.Columns.Add("Saída", GetType(Double))
            linha.Columns.Add("Saldo", GetType(Double))
            linha.Columns.Add("Data Emissão", GetType(Date))
            linha.Columns.Add("Data Vencimento", GetType(Date))
            linha.Columns.Add("Data Pagamento", GetType(Date))
            linha.Columns.Add("Forma Pagamento", GetType(String))
            linha.Columns.Add("Obs Baixa", GetType(String))
            linha.Columns.Add("Obs Conta", GetType(String))
            linha.Columns.Add("Data Operação", GetType(String))
            linha.Columns.Add("Operador", GetType(String))
            linha.Columns.Add("id", GetType(Double))
            linha.Columns.Add("Saldo Anterior", GetType(Double))
            linha.Columns.Add("Saldo Atual", GetType(Double))
            linha.Columns.Add("Limite", GetType(Double))
            linha.Columns.Add("Saldo Limite", GetType(Double))
            ' Number of days between the two dates; the loop runs pularData+1 times so both ends
            ' are included. Example: 01/03 to 03/03 gives 2 and visits 01, 02 and 03.
            pularData = DateDiff(DateInterval.Day, _dataInicial, _dataFinal)
            ' Opening balance is the balance at the start of the first day, so movements of that
            ' day are added in the loop without being counted twice.
            SaldoAnterior = ObterSaldoBanco(_dataInicial)
            dataBuscaAcerto = ObterUltimaDataAcerto(_dataInicial, False)
            dataAcertoAnterior = ""
            dataAcertoAtual = ""
            dataInicial = _dataInicial
            controleCheque = 0
            diferenca = 0.0
            Limite = 0.0
            ' saldoAtual is the running balance carried across all days and shown in the Saldo
            ' column of each row.
            saldoAtual = SaldoAnterior
            valorLiquido = 0
            especie = ""
            nomeOperador = ""
            obsCombo = ""
            If IsDate(dataBuscaAcerto) Then
            End If
            For i = 0 To pularData
                ' The progress bar is updated once per day, with pularData as the maximum and i+1
                ' as the position.
                If Not IsNothing(_utilitariosBarra) Then _utilitariosBarra.BarraProgressoEditaValor(pularData, i + 1, "Carregando dados aguarde...")
                If i > 0 Then
                    '###########################verifica se houve acerto no intervalo entre as datas###########################
                    dataInicial = dataInicial.AddDays(1)
                    ' From the second day on, an adjustment dated exactly on the current day
                    ' replaces the running balance with its saldo, read through
                    ' _saldoAnteriorAcerto. An adjustment on the first day is already included in
                    ' the opening balance from ObterSaldoBanco.
                    dataBuscaAcerto = ObterUltimaDataAcerto(dataInicial, True)
                    If IsDate(dataBuscaAcerto) Then
                        saldoAtual = _saldoAnteriorAcerto
                        ' Marker row: control number 0, the text ACERTO DE SALDO, zero entry and
                        ' exit, and the adjusted balance. Its date columns all hold the adjustment
                        ' date. It supplies only the first 15 columns, so id and the summary
                        ' columns stay empty.
                        linha.Rows.Add("0", "0", "ACERTO DE SALDO", "", 0, 0, saldoAtual, dataBuscaAcerto, dataBuscaAcerto, dataBuscaAcerto, "", "", "", dataBuscaAcerto, "")
                    End If
                End If
                '##############################################################################################################
                tabela01 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao>='" & FormataDataMysql(dataInicial) & "' and data_compensacao<='" & FormataDataMysql(dataInicial) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
                ' Movements are read one day at a time, filtered to this company, bank, CONTAS
                ' operation and non-deleted rows.
                If tabela01.Rows.Count > 0 Then
                    For t = 0 To tabela01.Rows.Count - 1
                        ' Here a blank payment form uses bruto minus desconto for credits and
                        ' debits alike, and the especie column supplies the displayed form.
                        ' Otherwise liquido_conta and forma_pagamento are used. Example: bruto 200
                        ' and desconto 20 show 180.
                        If tabela01.Rows(t).Item("forma_pagamento") = "" Then
                            valorLiquido = CDec(tabela01.Rows(t).Item("valor_bruto_conta")) - CDec(tabela01.Rows(t).Item("desconto"))
                            especie = tabela01.Rows(t).Item("especie")
                        Else
                            valorLiquido = tabela01.Rows(t).Item("liquido_conta")
                            especie = tabela01.Rows(t).Item("forma_pagamento")
                        End If
                        ' Loading the account overwrites the shared contasFinanceira. When loading
                        ' fails, the emission and due dates fall back to the row's own
                        ' compensation and due dates, and the account note is left empty.
                        contasFinanceira.DadosGerais.IdLojaCadastro = DadosConta.IdLojaCadastro
                        contasFinanceira.DadosGerais.IdConta = tabela01.Rows(t).Item("numero_conta")
                        If contasFinanceira.CarregaVariaveisConta Then
                            dataEmissao = contasFinanceira.Datas.DataEmissao
                            dataVencimento = contasFinanceira.Datas.DataVencimento
                            obsCombo = contasFinanceira.DadosGerais.ObsConta
                        Else
                            dataEmissao = tabela01.Rows(t).Item("data_compensacao")
                            dataVencimento = tabela01.Rows(t).Item("vencimento")
                            obsCombo = ""
                        End If
                        ' Only DEBITO subtracts; every other sector adds to the running balance.
                        If tabela01.Rows(t).Item("setor_financeiro") = "DEBITO" Then
                            saldoAtual -= valorLiquido
                        Else
                            saldoAtual += valorLiquido
                        End If
                        ' Entrada is filled only for CREDITO and Saída only for DEBITO. A row with
                        ' another sector changes the balance but shows 0 in both columns.
                        linha.Rows.Add("0", _
                                       tabela01.Rows(t).Item("numero_conta"), _
                                       tabela01.Rows(t).Item("nome_fantasia"), _
                                       tabela01.Rows(t).Item("sobrenome_razao"), _
                                       IIf(tabela01.Rows(t).Item("setor_financeiro") = "CREDITO", valorLiquido, 0), _
                                       IIf(tabela01.Rows(t).Item("setor_financeiro") = "DEBITO", valorLiquido, 0), _
                                       saldoAtual, _
                                       dataEmissao, _
                                       dataVencimento, _
                                       tabela01.Rows(t).Item("data_compensacao"), _
                                       especie, _
                                       tabela01.Rows(t).Item("obs"), _
                                       obsCombo, _
                                       tabela01.Rows(t).Item("data_atualizacao"), _
                                       tabela01.Rows(t).Item("nome_operador"), _
                                       tabela01.Rows(t).Item("id"))
                    Next
                End If
            Next
            ' The bank is looked up again only to read its limit; a non-numeric limit leaves
            ' Limite at 0.
            contaBancaria.IdLojaCadastro = DadosConta.IdLojaCadastro
            contaBancaria.CodigoBancoInterno = DadosConta.CodigoBanco
            contaBancaria.ConsultaBanco()
            If IsNumeric(contaBancaria.LimiteBanco) Then
                Limite = contaBancaria.LimiteBanco
            End If
            ' If the period had no movements, an adjustment dated exactly on the first day still
            ' produces one marker row. Its saldo then becomes both the opening and the closing
            ' balance.
            If linha.Rows.Count = 0 Then
                dataBuscaAcerto = ObterUltimaDataAcerto(_dataInicial, True)
                If IsDate(dataBuscaAcerto) Then
                    SaldoAnterior = _saldoAnteriorAcerto
                    saldoAtual = _saldoAnteriorAcerto
                    linha.Rows.Add("0", "0", "ACERTO DE SALDO", "", 0, 0, _saldoAnteriorAcerto, dataBuscaAcerto, dataBuscaAcerto, dataBuscaAcerto, "", "", "", dataBuscaAcerto, "")
                End If
            End If
            ' Summary values go only into the first row, which can be a marker row, so consumers
            ' must read them from Rows(0).
            If linha.Rows.Count > 0 Then
                linha.Rows(0).Item("Saldo Anterior") = SaldoAnterior
                linha.Rows(0).Item("Saldo Atual") = saldoAtual
                linha.Rows(0).Item("Limite") = Limite
                ' Available balance with the credit limit. Example: closing balance 1200 and limit
                ' 500 give 1700.
                linha.Rows(0).Item("Saldo Limite") = saldoAtual + Limite
            End If
            Return linha
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the cash-flow summary for a date range. Movements are grouped into one Fluxo row per
    ''' payment date with that day's entry, exit and running balance, and adjustments found between
    ''' dates are applied. Per-movement Créditos and Débitos tables are linked to Fluxo by date in a
    ''' DataSet, and the Fluxo table is returned.
    ''' </summary>
    Public Function CarregaInformacoesLivroCaixa(dataInicial As String, dataFinal As String, Optional utilitario As cls_utilitarios = Nothing) As DataTable
        '#############Carrega o livro caixa de acordo com o padrao exigido#############
        Dim tabela01, tabelaCreditos, tabelaDebitos, tabelaFinal, linha, TabelaAuxiliar, TabelaAuxiliarCombo As DataTable
        Dim tabelaFinalDS As DataSet
        Dim data, dataBaixa, dataPagamento As String
        Dim especie, obsCombo, controleCheque As String
        Dim saldoAntesAcerto As Decimal
        Dim Limite, SaldoAnterior, diferenca, DiferenceAcertoDeConta As Double
        Dim valorLiquido, valorBruto, desconto, debito, acrescimo, totalPagamento As Double
        Dim acertoTexto, dataBuscaAcerto, dataAcertoAnterior, dataAcertoAtual As String
        Try
            debito = 0
            totalPagamento = 0
            tabelaDebitos = New DataTable("Débitos")
            tabelaCreditos = New DataTable("Créditos")
            tabelaFinal = New DataTable("Fluxo")
            tabelaFinal.Columns.Add("Chave", GetType(Double))
            tabelaFinal.Columns.Add("Data Pagamento", GetType(Date))
            tabelaFinal.Columns.Add("Ocorrência", GetType(String))
            tabelaFinal.Columns.Add("Entrada", GetType(Double))
            tabelaFinal.Columns.Add("Saída", GetType(Double))
            tabelaFinal.Columns.Add("Saldo", GetType(Double))
            tabelaFinal.Columns.Add("Saldo Anterior", GetType(Double))
            tabelaFinal.Columns.Add("Saldo Atual", GetType(Double))
            tabelaFinal.Columns.Add("Limite", GetType(Double))
            tabelaFinal.Columns.Add("Saldo Limite", GetType(Double))
            ' Both dates must parse, and the bank code and company id must be numeric, before any
            ' query runs.
            If Not IsDate(dataInicial) Then Throw New Exception("Data inicial inválida,operação cancelada!")
            If Not IsDate(dataFinal) Then Throw New Exception("Data final inválida,operação cancelada!")
            If Not IsNumeric(DadosConta.CodigoBanco) Then Throw New Exception("Nenhum banco selecionado,operação cancelada!")
            If Not IsNumeric(DadosConta.IdLojaCadastro) Then Throw New Exception("Id da empresa não foi informado,operação cancelada!")
            ' Opening balance is the balance at the start of dataInicial. It also seeds
            ' totalPagamento, the running balance used for every Fluxo row.
            totalPagamento = ObterSaldoBanco(dataInicial)
            SaldoAnterior = totalPagamento
            dataAcertoAtual = ""
            dataAcertoAnterior = ""
            If totalPagamento > 0 Then
                dataBuscaAcerto = ObterUltimaDataAcerto(dataInicial, True)
                If IsDate(dataBuscaAcerto) Then
                End If
            End If
            '###########################################################################
            contasFinanceira.DadosGerais.IdLojaCadastro = DadosConta.IdLojaCadastro
            ' tabela01 keeps all movements of the period. It is read again at the end to fill the
            ' credit and debit detail tables, so it must not be reassigned in between.
            tabela01 = New DataTable
            linha = New DataTable
            especie = ""

            '#############################tabela para separar créditos de débitos########################
            TabelaAuxiliar = New DataTable
            TabelaAuxiliarCombo = New DataTable
            DiferenceAcertoDeConta = 0
            TabelaAuxiliar.Columns.Add("Data Pagamento", GetType(Date))
            TabelaAuxiliar.Columns.Add("Valor", GetType(Double))
            TabelaAuxiliar.Columns.Add("Tipo", GetType(String))
            '#############################tabela que irá realizar o agrupamento somatório####################
            TabelaAuxiliarCombo.Columns.Add("Data Pagamento", GetType(Date))
            TabelaAuxiliarCombo.Columns.Add("Valor", GetType(Double))
            TabelaAuxiliarCombo.Columns.Add("Tipo", GetType(String))
            '####################################################################################
            tabela01 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & "CONTAS" & "' and data_compensacao>='" & FormataDataMysql(dataInicial) & "' and data_compensacao<='" & FormataDataMysql(dataFinal) & "' and id_banco='" & DadosConta.CodigoBanco & "' order by data_compensacao asc")
            ' Each movement is reduced to date, amount and sector. A blank payment form gives
            ' bruto minus desconto, otherwise liquido_conta. Example: bruto 300 and desconto 30
            ' give 270.
            If tabela01.Rows.Count > 0 Then
                For t = 0 To tabela01.Rows.Count - 1
                    If Not IsNothing(utilitario) Then
                        utilitario.BarraProgressoEditaValor(tabela01.Rows.Count, t + 1, "Aguarde carrega dados...")
                        My.Application.DoEvents()
                    End If
                    ''#############################################################################################
                    If tabela01.Rows(t).Item("forma_pagamento") = "" Then
                        DiferenceAcertoDeConta = tabela01.Rows(t).Item("valor_bruto_conta") - tabela01.Rows(t).Item("desconto")
                    Else
                        DiferenceAcertoDeConta = tabela01.Rows(t).Item("liquido_conta")
                    End If
                    ' My.Application.DoEvents keeps the interface responsive between rows while
                    ' the progress bar is updated.
                    TabelaAuxiliar.Rows.Add(tabela01.Rows(t).Item("data_compensacao"), DiferenceAcertoDeConta, tabela01.Rows(t).Item("setor_financeiro"))
                Next
            End If
            '#########################################################################################
            '########################################################################################
            linha = New DataTable
            linha.Columns.Add("Data Pagamento", GetType(Date))
            linha.Columns.Add("Valor", GetType(Double))
            linha.Columns.Add("Tipo", GetType(String))
            ' The LINQ query sums the amounts per date and sector. A date with both credits and
            ' debits produces two groups, one CREDITO and one DEBITO. Example: credits of 100 and
            ' 50 on 02/03 become a single 150 CREDITO group.
            Dim tabelaAgrupada = From Row In TabelaAuxiliar _
                 Group Row By Name = New With {Key .Data = Row("Data Pagamento"), Key .Tipo = Row("Tipo")} Into NameGroup = Group _
                 Select DataGrupo = Name.Data, Name.Tipo, Valor = NameGroup.Sum(Function(r) CDbl(r("Valor")))
            For Each i In tabelaAgrupada
                TabelaAuxiliarCombo.Rows.Add(i.DataGrupo, i.Valor, i.Tipo)
            Next
            obsCombo = ""
            diferenca = 0.00
            controleCheque = 0
            acertoTexto = ""
            ' DefaultView.Sort orders only the view; the loop below walks Rows directly. The
            ' processing order therefore follows the grouping, which keeps the first-appearance
            ' order of the date-ascending query.
            TabelaAuxiliarCombo.DefaultView.Sort = "Data Pagamento asc"
            If TabelaAuxiliarCombo.Rows.Count > 0 Then
                '########################realiza o mapeamento######################################
                For i = 0 To TabelaAuxiliarCombo.Rows.Count - 1
                    If Not IsNothing(utilitario) Then
                        utilitario.BarraProgressoEditaValor(tabela01.Rows.Count, i + 1, "Aguarde mapeando dados...")
                        My.Application.DoEvents()
                    End If
                    If Not IsNothing(TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento").ToString) Then
                        acertoTexto = ""
                        ' Groups after the first either merge into an existing Fluxo row for the
                        ' same date or open a new one. The first group takes the Else branch,
                        ' which sets up the opening balance.
                        If tabelaFinal.Rows.Count > 0 Then
                            data = TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento")
                            ' dataBaixa marks the start of the window searched for adjustments. It
                            ' is set to the current date when empty and moved forward whenever an
                            ' adjustment is applied.
                            If Not IsDate(dataBaixa) Then dataBaixa = TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento")
                            dataPagamento = ""
                            ' The search matches dates by their string form; the found index is
                            ' kept in a String so IsNumeric can tell found from not found.
                            For c = 0 To tabelaFinal.Rows.Count - 1
                                If tabelaFinal.Rows(c).Item("Data Pagamento").ToString = TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento").ToString Then
                                    dataPagamento = c
                                    Exit For
                                End If
                            Next
                            If IsNumeric(dataPagamento) Then
                                ' Second group of an already listed date: the amount goes into
                                ' Entrada or Saída of that row, and its Saldo is overwritten with
                                ' the updated running balance.
                                If TabelaAuxiliarCombo.Rows(i).Item("Tipo") = "CREDITO" Then
                                    totalPagamento += TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows(dataPagamento).Item("Entrada") = TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows(dataPagamento).Item("Saldo") = totalPagamento
                                Else
                                    totalPagamento -= TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows(dataPagamento).Item("Saída") = TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows(dataPagamento).Item("Saldo") = totalPagamento
                                End If
                            Else
                                '###########################busca valor de acerto na data###########################
                                dataAcertoAtual = ObterUltimaDataAcertoPorIntervalo(dataBaixa, data)
                                ' A new date looks for the latest adjustment between dataBaixa and
                                ' this date. Its balance is applied only if it is not the one
                                ' already applied, which dataAcertoAnterior tracks.
                                If IsDate(dataAcertoAtual) Then
                                    If CDate(data) >= CDate(dataAcertoAtual) Then
                                        If IsDate(dataAcertoAnterior) Then
                                            If CDate(dataAcertoAnterior) <> CDate(dataAcertoAtual) Then
                                                ' The running balance is replaced by the opening
                                                ' balance of this date, that is, the adjustment plus
                                                ' the movements from the adjustment day up to the
                                                ' day before. Example: running 1000 and an opening
                                                ' balance of 1500 yield an Ocorrência showing a
                                                ' difference of 500; a credit of 200 then gives
                                                ' Saldo 1700.
                                                diferenca = ObterSaldoBanco(TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"))
                                                acertoTexto = "ACERTO DE CONTA Valor Alterado R$ " & FormataMoedaBrasil2CasasDecimais(diferenca) & vbCrLf & _
                                                    "Saldo Anterior R$ " & FormataMoedaBrasil2CasasDecimais(totalPagamento) & vbCrLf & _
                                                    "Diferença do Acerto " & FormataMoedaBrasil2CasasDecimais(diferenca - totalPagamento) & vbCrLf & _
                                                    "Data do Acerto " & dataAcertoAtual
                                                ' After the reset, the window start moves to this
                                                ' date, so the same adjustment is not found again on
                                                ' later dates.
                                                totalPagamento = diferenca
                                                dataBaixa = data
                                                dataAcertoAnterior = dataAcertoAtual
                                            End If
                                        Else
                                            diferenca = ObterSaldoBanco(TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"))
                                            acertoTexto = "ACERTO DE CONTA Valor Alterado R$ " & FormataMoedaBrasil2CasasDecimais(diferenca) & vbCrLf & _
                                                "Saldo Anterior R$ " & FormataMoedaBrasil2CasasDecimais(totalPagamento) & vbCrLf & _
                                                "Diferença do Acerto " & FormataMoedaBrasil2CasasDecimais(diferenca - totalPagamento) & vbCrLf & _
                                                "Data do Acerto " & dataAcertoAtual
                                            totalPagamento = diferenca
                                            dataBaixa = data
                                            dataAcertoAnterior = dataAcertoAtual
                                        End If
                                    End If
                                End If
                                '###############################################################################
                                If TabelaAuxiliarCombo.Rows(i).Item("Tipo") = "CREDITO" Then
                                    ' Chave is the group index plus one. The day's amount is
                                    ' applied after any adjustment reset, and acertoTexto goes
                                    ' into the Ocorrência column before being cleared.
                                    totalPagamento += TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows.Add(i + 1, TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"), acertoTexto, TabelaAuxiliarCombo.Rows(i).Item("Valor"), 0, totalPagamento)
                                Else
                                    totalPagamento -= TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                    tabelaFinal.Rows.Add(i + 1, TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"), acertoTexto, 0, TabelaAuxiliarCombo.Rows(i).Item("Valor"), totalPagamento)
                                End If
                                acertoTexto = ""
                            End If
                        Else
                            ' First group: if an adjustment exists on or before its date, the
                            ' running balance and the reported opening balance are both replaced
                            ' by the opening balance of that date.
                            dataBaixa = ""
                            acertoTexto = ""
                            '##############################atualiza acerto do primeiro dia##########################
                            dataAcertoAtual = ObterUltimaDataAcerto(TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento").ToString, False)
                            If IsDate(dataAcertoAtual) Then
                                ' saldoAntesAcerto is the closing balance of the day before the
                                ' adjustment, since forcing includes that day. It is used only to
                                ' compose the adjustment text.
                                saldoAntesAcerto = ObterSaldoBanco(CDate(dataAcertoAtual).AddDays(-1), False, True)
                                diferenca = ObterSaldoBanco(TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"))
                                totalPagamento = diferenca
                                SaldoAnterior = totalPagamento

                                acertoTexto = "ACERTO DE CONTA Valor Alterado R$ " & FormataMoedaBrasil2CasasDecimais(diferenca) & vbCrLf & _
                                                    "Saldo Anterior R$ " & FormataMoedaBrasil2CasasDecimais(saldoAntesAcerto) & vbCrLf & _
                                                    "Diferença do Acerto " & FormataMoedaBrasil2CasasDecimais(diferenca - Convert.ToDouble(saldoAntesAcerto)) & vbCrLf & _
                                                    "Data do Acerto " & dataAcertoAtual
                            End If
                            acertoTexto = ""
                            ' The first date's amount is then added or subtracted and the first
                            ' Fluxo row is created. Any sector other than CREDITO is treated as an
                            ' exit.
                            If TabelaAuxiliarCombo.Rows(i).Item("Tipo") = "CREDITO" Then
                                totalPagamento += TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                tabelaFinal.Rows.Add(i + 1, TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"), acertoTexto, TabelaAuxiliarCombo.Rows(i).Item("Valor"), 0, totalPagamento)
                            Else
                                totalPagamento -= TabelaAuxiliarCombo.Rows(i).Item("Valor")
                                tabelaFinal.Rows.Add(i + 1, TabelaAuxiliarCombo.Rows(i).Item("Data Pagamento"), acertoTexto, 0, TabelaAuxiliarCombo.Rows(i).Item("Valor"), totalPagamento)
                            End If
                        End If
                    End If
                Next
            End If
            ' The bank's limit is read afterwards for the summary; a non-numeric limit counts as
            ' 0.
            contaBancaria.IdLojaCadastro = DadosConta.IdLojaCadastro
            contaBancaria.CodigoBancoInterno = DadosConta.CodigoBanco
            contaBancaria.ConsultaBanco()
            Limite = IIf(IsNumeric(contaBancaria.LimiteBanco), contaBancaria.LimiteBanco, 0)
            ' With no movements but a non-zero balance, a single row dated dataFinal carries the
            ' balance so the summary still has a row to sit in.
            If tabelaFinal.Rows.Count = 0 Then
                If totalPagamento <> 0 Then
                    If IsDate(dataFinal) Then
                        tabelaFinal.Rows.Add(0, dataFinal, "", 0, 0, totalPagamento)
                    End If
                End If
            End If
            ' As in the detailed ledger, the summary values are stored only in the first Fluxo
            ' row.
            If tabelaFinal.Rows.Count > 0 Then
                tabelaFinal.Rows(0).Item("Saldo Anterior") = SaldoAnterior
                tabelaFinal.Rows(0).Item("Saldo Atual") = totalPagamento
                tabelaFinal.Rows(0).Item("Limite") = Limite
                tabelaFinal.Rows(0).Item("Saldo Limite") = CDbl(Limite) + totalPagamento
            End If
            '################################################################################################
            tabelaCreditos.Columns.Add("Check", GetType(String))
            ' Column 9 of both detail tables is Data Pagamento, the child key used by the
            ' relations built below, so the column order here must stay as it is.
            tabelaCreditos.Columns.Add("Nº Ctrl", GetType(Double))
            tabelaCreditos.Columns.Add("Fantasia", GetType(String))
            tabelaCreditos.Columns.Add("Razão", GetType(String))
            tabelaCreditos.Columns.Add("Valor Bruto", GetType(Double))
            tabelaCreditos.Columns.Add("Desconto", GetType(Double))
            tabelaCreditos.Columns.Add("Acréscimo", GetType(Double))
            tabelaCreditos.Columns.Add("Líquido", GetType(Double))
            tabelaCreditos.Columns.Add("Data Vencimento", GetType(Date))
            tabelaCreditos.Columns.Add("Data Pagamento", GetType(Date))
            tabelaCreditos.Columns.Add("Data Operacao", GetType(String))
            tabelaCreditos.Columns.Add("Operador", GetType(String))
            tabelaCreditos.Columns.Add("Forma Pagamento", GetType(String))
            tabelaCreditos.Columns.Add("Espécie", GetType(String))
            tabelaCreditos.Columns.Add("Observação", GetType(String))
            tabelaCreditos.Columns.Add("id", GetType(Double))
            '##########################################################################################
            tabelaDebitos.Columns.Add("Check", GetType(String))
            tabelaDebitos.Columns.Add("Nº Ctrl", GetType(Double))
            tabelaDebitos.Columns.Add("Fantasia", GetType(String))
            tabelaDebitos.Columns.Add("Razão", GetType(String))
            tabelaDebitos.Columns.Add("Valor Bruto", GetType(Double))
            tabelaDebitos.Columns.Add("Desconto", GetType(Double))
            tabelaDebitos.Columns.Add("Acréscimo", GetType(Double))
            tabelaDebitos.Columns.Add("Líquido", GetType(Double))
            tabelaDebitos.Columns.Add("Data Vencimento", GetType(Date))
            tabelaDebitos.Columns.Add("Data Pagamento", GetType(Date))
            tabelaDebitos.Columns.Add("Data Operacao", GetType(String))
            tabelaDebitos.Columns.Add("Operador", GetType(String))
            tabelaDebitos.Columns.Add("Forma Pagamento", GetType(String))
            tabelaDebitos.Columns.Add("Espécie", GetType(String))
            tabelaDebitos.Columns.Add("Observação", GetType(String))
            tabelaDebitos.Columns.Add("id", GetType(Double))
            '#############################################################################################
            valorBruto = 0
            ' Each Fluxo date is unique, so every movement of tabela01 is copied into exactly one
            ' detail table.
            For i = 0 To tabelaFinal.Rows.Count - 1
                If Not IsNothing(utilitario) Then
                    utilitario.BarraProgressoEditaValor(tabela01.Rows.Count, i + 1, "Finalizando dados...")
                    My.Application.DoEvents()
                End If
                For t = 0 To tabela01.Rows.Count - 1
                    If CDate(tabelaFinal.Rows(i).Item("Data Pagamento")) = CDate(tabela01.Rows(t).Item("data_compensacao")) Then
                        ' With a blank payment form, the shown bruto has acrescimo removed and the
                        ' shown liquido has desconto removed. Otherwise the stored values are
                        ' shown as they are. Example: bruto 110, acrescimo 10, liquido 105 and
                        ' desconto 5 show bruto 100 and liquido 100.
                        If (tabela01.Rows(t).Item("forma_pagamento")) = "" Then
                            valorBruto = tabela01.Rows(t).Item("valor_bruto_conta")
                            desconto = tabela01.Rows(t).Item("desconto")
                            acrescimo = tabela01.Rows(t).Item("acrescimo")
                            valorLiquido = tabela01.Rows(t).Item("liquido_conta")
                            valorBruto -= acrescimo
                            valorLiquido -= desconto
                        Else
                            valorBruto = tabela01.Rows(t).Item("valor_bruto_conta")
                            desconto = tabela01.Rows(t).Item("desconto")
                            acrescimo = tabela01.Rows(t).Item("acrescimo")
                            valorLiquido = tabela01.Rows(t).Item("liquido_conta")
                        End If
                        ' CREDITO rows go to Créditos and every other sector to Débitos. The
                        ' operation date comes from datahora_lancamento and the note from
                        ' historico.
                        If tabela01.Rows(t).Item("setor_financeiro") = "CREDITO" Then
                            tabelaCreditos.Rows.Add("0", _
                            tabela01.Rows(t).Item("numero_conta"), _
                            tabela01.Rows(t).Item("nome_fantasia"), _
                            tabela01.Rows(t).Item("sobrenome_razao"), _
                            valorBruto, _
                            desconto, _
                            acrescimo, _
                            valorLiquido, _
                            tabela01.Rows(t).Item("vencimento"), _
                            tabela01.Rows(t).Item("data_compensacao"), _
                            tabela01.Rows(t).Item("datahora_lancamento"), _
                            tabela01.Rows(t).Item("nome_operador"), _
                            tabela01.Rows(t).Item("forma_pagamento"), _
                            tabela01.Rows(t).Item("especie"), _
                            tabela01.Rows(t).Item("historico"), _
                            tabela01.Rows(t).Item("id"))

                        Else
                            tabelaDebitos.Rows.Add("0", _
                            tabela01.Rows(t).Item("numero_conta"), _
                            tabela01.Rows(t).Item("nome_fantasia"), _
                            tabela01.Rows(t).Item("sobrenome_razao"), _
                            valorBruto, _
                            desconto, _
                            acrescimo, _
                            valorLiquido, _
                            tabela01.Rows(t).Item("vencimento"), _
                            tabela01.Rows(t).Item("data_compensacao"), _
                            tabela01.Rows(t).Item("datahora_lancamento"), _
                            tabela01.Rows(t).Item("nome_operador"), _
                            tabela01.Rows(t).Item("forma_pagamento"), _
                            tabela01.Rows(t).Item("especie"), _
                            tabela01.Rows(t).Item("historico"), _
                            tabela01.Rows(t).Item("id"))
                        End If
                    End If
                Next
            Next
            '####################################monta dataset#############################################
            tabelaFinalDS = New DataSet
            ' The three tables must sit in one DataSet for the relations to be added. The returned
            ' Fluxo table still reaches them through its DataSet and ChildRelations.
            tabelaFinalDS.Tables.AddRange({tabelaFinal, tabelaCreditos, tabelaDebitos})
            ' Relations link Fluxo.Data Pagamento (column 1) to the same date in each detail
            ' table. createConstraints is False, so no unique or foreign-key constraint is imposed
            ' on those dates.
            Dim Relation As DataRelation = New DataRelation("Créditos", {tabelaFinalDS.Tables("Fluxo").Columns(1)}, {tabelaFinalDS.Tables("Créditos").Columns(9)}, False)
            tabelaFinalDS.Relations.Add(Relation)
            Relation = Nothing
            Relation = New DataRelation("Débitos", {tabelaFinalDS.Tables("Fluxo").Columns(1)}, {tabelaFinalDS.Tables("Débitos").Columns(9)}, False)
            tabelaFinalDS.Relations.Add(Relation)
            If Not IsNothing(utilitario) Then utilitario.BarraProgressoFecha()
            ' Only the Fluxo table is returned; callers wanting the details must go through its
            ' DataSet or its child relations.
            Return tabelaFinalDS.Tables("Fluxo")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Searches live cash-book rows of the current company by one criterion and returns them in a
    ''' flat grid, newest payment first, with the same display amounts as the cash-flow detail
    ''' tables.
    ''' </summary>
    Public Function CarregaInformacoesGridProcura(opcaoProcura As String, criterioProcura As String, Optional utilitario As cls_utilitarios = Nothing) As DataTable
        Dim tabela1, tabelaFinal As DataTable
        Dim acrescimo, desconto, valorBruto, valorliquido As Double
        Try
            ' Both the option and the criterion are required; an unknown option is rejected in
            ' Case Else below.
            If opcaoProcura = "" Then Throw New Exception("Opção de procura não foi selecionada,operação cancelada!")
            If criterioProcura = "" Then Throw New Exception("Critério da procura não foi informado,operação cancelada!")
            tabela1 = New DataTable
            tabelaFinal = New DataTable
            tabelaFinal.Columns.Add("Check", GetType(String))
            tabelaFinal.Columns.Add("Nº Ctrl", GetType(Double))
            tabelaFinal.Columns.Add("Fantasia", GetType(String))
            tabelaFinal.Columns.Add("Razão", GetType(String))
            tabelaFinal.Columns.Add("Data Vencimento", GetType(Date))
            tabelaFinal.Columns.Add("Data Pagamento", GetType(Date))
            tabelaFinal.Columns.Add("Valor Bruto", GetType(Double))
            tabelaFinal.Columns.Add("Desconto", GetType(Double))
            tabelaFinal.Columns.Add("Acréscimo", GetType(Double))
            tabelaFinal.Columns.Add("Líquido", GetType(Double))
            tabelaFinal.Columns.Add("Data Operação", GetType(String))
            tabelaFinal.Columns.Add("Operador", GetType(String))
            tabelaFinal.Columns.Add("Histórico", GetType(String))
            tabelaFinal.Columns.Add("Forma Pagamento", GetType(String))
            tabelaFinal.Columns.Add("Espécie", GetType(String))
            tabelaFinal.Columns.Add("Banco", GetType(String))
            tabelaFinal.Columns.Add("Plano1", GetType(String))
            tabelaFinal.Columns.Add("Plano2", GetType(String))
            tabelaFinal.Columns.Add("Plano3", GetType(String))
            tabelaFinal.Columns.Add("Plano4", GetType(String))
            tabelaFinal.Columns.Add("id", GetType(Double))
            Select Case opcaoProcura
                Case "Fantasia"
                    ' Name and history searches strip accents and escape the text, then match it
                    ' anywhere in the column with LIKE.
                    criterioProcura = RemoveAcentos(criterioProcura)
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and nome_fantasia like '%" & MySqlHelper.EscapeString(criterioProcura) & "%' order by data_compensacao desc")
                Case "Razão"
                    criterioProcura = RemoveAcentos(criterioProcura)
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and sobrenome_razao like '%" & MySqlHelper.EscapeString(criterioProcura) & "%' order by data_compensacao desc")
                Case "Nº Ctrl"
                    ' The control-number search must be numeric and matches numero_conta exactly;
                    ' the date searches must parse and match one day exactly.
                    If Not IsNumeric(criterioProcura) Then Throw New Exception("Numero inválido,operação cancelada!")
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and numero_conta ='" & criterioProcura & "' order by data_compensacao desc")
                Case "Histórico"
                    criterioProcura = RemoveAcentos(criterioProcura)
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and historico like '%" & MySqlHelper.EscapeString(criterioProcura) & "%' order by data_compensacao desc")
                Case "Data Vencimento"
                    If Not IsDate(criterioProcura) Then Throw New Exception("Data inválida,operação cancelada!")
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and vencimento='" & FormataDataMysql(criterioProcura) & "' order by data_compensacao desc")
                Case "Data Pagamento"
                    If Not IsDate(criterioProcura) Then Throw New Exception("Data inválida,operação cancelada!")
                    tabela1 = RealizaConecaoMysqlDataTable("select * from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and data_compensacao='" & FormataDataMysql(criterioProcura) & "' order by data_compensacao desc")
                Case Else
                    Throw New Exception("Opção de procura não encontrada,operação cancelada!")
            End Select
            ' Every found row is shown, including transfer and adjustment rows, whatever its
            ' operation sector.
            For t = 0 To tabela1.Rows.Count - 1
                If Not IsNothing(utilitario) Then utilitario.BarraProgressoEditaValor(tabela1.Rows.Count, t + 1, "Aguarde carregando procura...")
                ' Same display rule as the cash-flow details: with a blank payment form, acrescimo
                ' is removed from bruto and desconto from liquido.
                If tabela1.Rows(t).Item("forma_pagamento") = "" Then
                    valorBruto = tabela1.Rows(t).Item("valor_bruto_conta")
                    desconto = tabela1.Rows(t).Item("desconto")
                    acrescimo = tabela1.Rows(t).Item("acrescimo")
                    valorliquido = tabela1.Rows(t).Item("liquido_conta")
                    valorBruto -= acrescimo
                    valorliquido -= desconto
                Else
                    valorBruto = tabela1.Rows(t).Item("valor_bruto_conta")
                    desconto = tabela1.Rows(t).Item("desconto")
                    acrescimo = tabela1.Rows(t).Item("acrescimo")
                    valorliquido = tabela1.Rows(t).Item("liquido_conta")
                End If
                tabelaFinal.Rows.Add("0", _
                               tabela1.Rows(t).Item("numero_conta"), _
                               tabela1.Rows(t).Item("nome_fantasia"), _
                               tabela1.Rows(t).Item("sobrenome_razao"), _
                               tabela1.Rows(t).Item("vencimento"), _
                               tabela1.Rows(t).Item("data_compensacao"), _
                               valorBruto, _
                               desconto, _
                               acrescimo, _
                               valorliquido, _
                               tabela1.Rows(t).Item("datahora_lancamento"), _
                               tabela1.Rows(t).Item("nome_operador"), _
                               tabela1.Rows(t).Item("historico"), _
                               tabela1.Rows(t).Item("forma_pagamento"), _
                               tabela1.Rows(t).Item("especie"), _
                               tabela1.Rows(t).Item("banco"), _
                               tabela1.Rows(t).Item("plano1"), _
                               tabela1.Rows(t).Item("plano2"), _
                               tabela1.Rows(t).Item("plano3"), _
                               tabela1.Rows(t).Item("plano4"), _
                               tabela1.Rows(t).Item("id"))
            Next
            ' The progress bar, when given, is closed only after a successful search; an exception
            ' skips this line.
            If Not IsNothing(utilitario) Then utilitario.BarraProgressoFecha()
            Return tabelaFinal
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the id of the live cash-book row matching the company, operation sector, reference
    ''' sector and account number in DadosConta, or throws when none exists.
    ''' </summary>
    Public Function ObterNumeroLivroCaixa() As String
        Try
            Dim t1 As DataTable
            ' The reference sector is copied into the shared account object because its text name
            ' comes from contasFinanceira.ObterNomeSetorReferencia.
            contasFinanceira.DadosGerais.SetorReferencia = DadosConta.SetorReferencia
            t1 = New DataTable
            ' The query has no ORDER BY, so if several rows match, which one comes first depends
            ' on the database.
            t1 = RealizaConecaoMysqlDataTable("select id from gw_financeiro_livrocaixa where excluido=0 and idloja='" & DadosConta.IdLojaCadastro & "' and local_operacao='" & ObterNomeSetorOperacao() & "' and setor_referencia='" & contasFinanceira.ObterNomeSetorReferencia & "' and numero_conta='" & DadosConta.NumeroConta & "'")
            If t1.Rows.Count > 0 Then
                ' The id is returned through an implicit conversion to String.
                Return t1.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o numero do livro caixa,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
