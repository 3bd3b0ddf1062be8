' Turns the pre-conciliation rows of one store's cash closing into posted financial accounts and
' then records the closing's conciliation. FinalizaConciliacao reads the rows, loads each into the
' shared Financeiro, FormasPagamento and livroCaixa objects, saves an account, and writes the new
' account number back onto the row. Cash credits and all debits also get cash-book settlements,
' and debits get a second account. It then inserts a conciliation header from gw_preconciliacao,
' re-reads its id, stores the class's totals on it, and marks the source rows finalized.
' _idLojaCadastro, _numeroFechamento and livroCaixa must be set before the call.
Imports MySql.Data.MySqlClient

Partial Public Class cls_financeiro_conciliacao_caixa

    Public Fechamento As cls_financeiro_conciliacao_fechamento
    ''' <summary>
    ''' Used by FinalizaConciliacao but never created there, so it must already hold an instance or
    ''' the settlement steps fail.
    ''' </summary>
    Private livroCaixa As cls_financeiro_livro_caixa
    ''' <summary>
    ''' These are read-only auto-properties, so FinalizaConciliacao reads their backing fields
    ''' (_sistemaValorBruto, _borderoTotal and so on) directly when it writes the totals.
    ''' </summary>
    Public ReadOnly Property SistemaValorBruto As Double
    Public ReadOnly Property Retiradas As Double
    Public ReadOnly Property BorderoValor As Double
    Public ReadOnly Property BorderoTotal As Double
    ''' <summary>
    ''' Written twice by FinalizaConciliacao, to both lancamento_liquido and
    ''' lancamento_totalsistema.
    ''' </summary>
    Private _resultadoFinal As Double
    Public ReadOnly Property RepiqueTotal As Double
    Public ReadOnly Property TrocoAbertura As Double
    Public ReadOnly Property TrocoFechamento As Double
    Public ReadOnly Property TrocoResultado As Double
    ''' <summary>
    ''' Together with the two fields below, stored as lancamento_receitas, lancamento_despesas and
    ''' lancamento_resultadofinal on the conciliation row.
    ''' </summary>
    Private _financeiroCredito As Double
    Private _financeiroDebito As Double
    Private _diferencaFinanceiro As Double

    Public Function FinalizaConciliacao() As Boolean

        Try
            Dim DtGatilhos As DataTable, NumeroConta As String

            NumeroConta = ""

            ' The store id goes onto the shared objects before any row is loaded, and it is set
            ' again on each row further down.
            Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            FormasPagamento.IdLojaCadastro = _idLojaCadastro
            DtGatilhos = New DataTable

            ' Sorting by credito_debito ascending puts every 'CREDITO' row before every 'DEBITO'
            ' row, because C sorts before D. Deleted rows are skipped.
            DtGatilhos = RealizaConecaoMysqlDataTable("select * from gw_financeiro_preconciliacao where excluido=0 and idloja='" & EscapaTextoMysql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaTextoMysql(_numeroFechamento) & "' order by credito_debito asc")

            If DtGatilhos.Rows.Count > 0 Then

                For I As Integer = 0 To DtGatilhos.Rows.Count - 1

                    ' Description and type select the form of payment, and loading it fills
                    ' TaxaDesconto and DiasRecebimentos. Those are read a few lines below, so the
                    ' load has to come before them.
                    FormasPagamento.DescricaoFormaRecebimento = DtGatilhos.Rows(I).Item("fantasia")

                    FormasPagamento.TipoFormaRecebimento = DtGatilhos.Rows(I).Item("razao")

                    FormasPagamento.CarregaVariaveisFormaRecebimento(True)

                    Financeiro.Valores.tipoPagamento = DtGatilhos.Rows(I).Item("razao")

                    Financeiro.Valores.ValorBruto = DtGatilhos.Rows(I).Item("valor_bruto")

                    Financeiro.Valores.ValorLiquido = DtGatilhos.Rows(I).Item("liquido")

                    Financeiro.Valores.Desconto = DtGatilhos.Rows(I).Item("desconto")

                    Financeiro.Valores.DescontoPorcentagem = FormasPagamento.TaxaDesconto

                    Financeiro.Valores.DiasPagamento = FormasPagamento.DiasRecebimentos

                    Financeiro.Valores.FormaPagamento = DtGatilhos.Rows(I).Item("fantasia")

                    Financeiro.Valores.Acrescimo = DtGatilhos.Rows(I).Item("acrescimo")

                    ' Both branches copy the same creditor/debtor columns, and the setor_cadastro
                    ' text is turned into the value that Financeiro uses.
                    If DtGatilhos.Rows(I).Item("credito_debito") = "CREDITO" Then

                        Financeiro.CredorDevedor.CodigoCredorDevedor = DtGatilhos.Rows(I).Item("id_credordevedor")

                        Financeiro.CredorDevedor.Fantasia = DtGatilhos.Rows(I).Item("fantasia")

                        Financeiro.CredorDevedor.RazaoSocial = DtGatilhos.Rows(I).Item("razao")

                        Financeiro.CredorDevedor.SetorCadastro = Financeiro.ObterNomeSetorCadastroPelaDescricao(DtGatilhos.Rows(I).Item("setor_cadastro"))

                    Else

                        Financeiro.CredorDevedor.CodigoCredorDevedor = DtGatilhos.Rows(I).Item("id_credordevedor")

                        Financeiro.CredorDevedor.Fantasia = DtGatilhos.Rows(I).Item("fantasia")

                        Financeiro.CredorDevedor.RazaoSocial = DtGatilhos.Rows(I).Item("razao")

                        Financeiro.CredorDevedor.SetorCadastro = Financeiro.ObterNomeSetorCadastroPelaDescricao(DtGatilhos.Rows(I).Item("setor_cadastro"))

                    End If

                    If DtGatilhos.Rows(I).Item("credito_debito") = "CREDITO" Then
                        Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                        Financeiro.CredorDevedor.PlanoConta1 = DtGatilhos.Rows(I).Item("plano1")
                        Financeiro.CredorDevedor.PlanoConta2 = DtGatilhos.Rows(I).Item("plano2")
                        Financeiro.CredorDevedor.PlanoConta3 = DtGatilhos.Rows(I).Item("plano3")
                        Financeiro.CredorDevedor.PlanoConta4 = DtGatilhos.Rows(I).Item("plano4")
                    Else
                        Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                        Financeiro.CredorDevedor.PlanoConta1 = DtGatilhos.Rows(I).Item("plano1")
                        Financeiro.CredorDevedor.PlanoConta2 = DtGatilhos.Rows(I).Item("plano2")
                        Financeiro.CredorDevedor.PlanoConta3 = DtGatilhos.Rows(I).Item("plano3")
                        Financeiro.CredorDevedor.PlanoConta4 = DtGatilhos.Rows(I).Item("plano4")
                    End If

                    ' Each row overwrites the same Financeiro fields. Clearing the bank wallet,
                    ' barcode and IdConta stops values from the previous row from being carried
                    ' into this posting.
                    Financeiro.DadosBanco.CodigoBanco = DtGatilhos.Rows(I).Item("id_banco")
                    Financeiro.DadosBanco.NomeBanco = DtGatilhos.Rows(I).Item("banco")
                    Financeiro.DadosBanco.NomeCarteiraBancaria = ""
                    Financeiro.DadosGerais.CodigoBarras = ""
                    Financeiro.DadosGerais.IdConta = ""
                    Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                    Financeiro.DadosGerais.ManutencaoGw = "0"
                    Financeiro.DadosGerais.ManutencaoMs = "0"
                    Financeiro.DadosGerais.NaoIncluirCadastro = "0"
                    ' The closing number is used as both document and reference number, and that
                    ' is what ties the account to this closing.
                    Financeiro.DadosGerais.NumeroDocumento = _numeroFechamento
                    Financeiro.DadosGerais.NumeroReferencia = _numeroFechamento
                    Financeiro.DadosGerais.ObsConta = DtGatilhos.Rows(I).Item("observacao")
                    Financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.FECHAMENTO_CAIXA
                    Financeiro.Datas.DataEmissao = DtGatilhos.Rows(I).Item("data_base_abertura")
                    Financeiro.Datas.DataVencimento = DtGatilhos.Rows(I).Item("data_compensacao")

                    ' Appends the closing tag to any note. For example, a note "Troco" on closing
                    ' 45 becomes "Troco", a line break, then "Fechamento Nº: 45". An empty note
                    ' becomes just "Fechamento Nº: 45".
                    If Financeiro.DadosGerais.ObsConta <> "" Then
                        Financeiro.DadosGerais.ObsConta = Financeiro.DadosGerais.ObsConta & vbNewLine & "Fechamento Nº: " & _numeroFechamento
                    Else
                        Financeiro.DadosGerais.ObsConta = "Fechamento Nº: " & _numeroFechamento
                    End If

                    ' The number is read right after saving, so it belongs to the account just
                    ' posted. It must be read before any later GravaConta call replaces it.
                    Financeiro.GravaConta()

                    NumeroConta = Financeiro.ObterNumeroContaLancada()

                    ' Stores the account number in the column that matches the row's side, which
                    ' links the row to its account.
                    If DtGatilhos.Rows(I).Item("credito_debito") = "DEBITO" Then
                        RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set numero_conta_debito='" & EscapaTextoMysql(NumeroConta) & "' where id='" & EscapaTextoMysql(DtGatilhos.Rows(I).Item("id")) & "'")
                    Else
                        RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set numero_conta_credito='" & EscapaTextoMysql(NumeroConta) & "' where id='" & EscapaTextoMysql(DtGatilhos.Rows(I).Item("id")) & "'")
                    End If

                    ' Only cash ("ESPECIE") credit rows get a cash-book settlement here. Debit
                    ' rows are handled in the block below whatever their payment type.
                    If Financeiro.Valores.tipoPagamento = "ESPECIE" And DtGatilhos.Rows(I).Item("credito_debito") = "CREDITO" Then

                        livroCaixa.DadosConta.CodigoBanco = DtGatilhos.Rows(I).Item("id_banco")
                        livroCaixa.DadosConta.DataCompensacao = DtGatilhos.Rows(I).Item("data_compensacao")
                        livroCaixa.DadosConta.FormaPagamento = DtGatilhos.Rows(I).Item("fantasia")
                        livroCaixa.DadosConta.Especie = DtGatilhos.Rows(I).Item("razao")
                        livroCaixa.DadosConta.NumeroConta = NumeroConta

                        If DtGatilhos.Rows(I).Item("credito_debito") = "CREDITO" Then
                            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.CREDITO
                        Else
                            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.DEBITO
                        End If

                        livroCaixa.DadosConta.IdLojaCadastro = _idLojaCadastro
                        livroCaixa.DadosConta.ValorBruto = DtGatilhos.Rows(I).Item("valor_bruto")
                        livroCaixa.DadosConta.Liquido = DtGatilhos.Rows(I).Item("liquido")
                        livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS

                        ' A false return aborts the whole method by throwing, so no later row is
                        ' processed and no conciliation header is written.
                        If Not livroCaixa.GravaBaixa() Then
                            Throw New Exception("Não foi possível realizar a baixa da conta,operação cancelada!")
                        End If

                    End If

                    ' Every debit row is settled against the account posted above. A second
                    ' account for the payer and the discount plan is then saved and settled, still
                    ' using the row's values from Financeiro.Valores.
                    If DtGatilhos.Rows(I).Item("credito_debito") = "DEBITO" Then

                        livroCaixa.DadosConta.CodigoBanco = DtGatilhos.Rows(I).Item("id_banco")
                        livroCaixa.DadosConta.DataCompensacao = DtGatilhos.Rows(I).Item("data_compensacao")
                        livroCaixa.DadosConta.FormaPagamento = DtGatilhos.Rows(I).Item("fantasia")
                        livroCaixa.DadosConta.Especie = DtGatilhos.Rows(I).Item("razao")
                        livroCaixa.DadosConta.NumeroConta = NumeroConta

                        If DtGatilhos.Rows(I).Item("credito_debito") = "CREDITO" Then
                            Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.CREDITO
                        Else
                            Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                            livroCaixa.DadosConta.SetorFinanceiro = SetorFinanceiro.DEBITO
                        End If

                        livroCaixa.DadosConta.IdLojaCadastro = _idLojaCadastro
                        livroCaixa.DadosConta.ValorBruto = DtGatilhos.Rows(I).Item("valor_bruto")
                        livroCaixa.DadosConta.Liquido = DtGatilhos.Rows(I).Item("liquido")
                        livroCaixa.DadosConta.SetorOperacao = LocalOperacaoFinanceiro.CONTAS

                        If Not livroCaixa.GravaBaixa() Then
                            Throw New Exception("Não foi possível realizar a baixa da conta,operação cancelada!")
                        End If

                        ' The first account's IdConta is cleared before the creditor/debtor and
                        ' the four plan accounts are switched to the payer and discount columns
                        ' for the second posting.
                        Financeiro.DadosGerais.IdConta = ""
                        Financeiro.CredorDevedor.CodigoCredorDevedor = DtGatilhos.Rows(I).Item("iddevedorpag")
                        Financeiro.CredorDevedor.Fantasia = DtGatilhos.Rows(I).Item("devedorpag")
                        Financeiro.CredorDevedor.RazaoSocial = DtGatilhos.Rows(I).Item("razao_pagamento")
                        Financeiro.CredorDevedor.SetorCadastro = Financeiro.ObterNomeSetorCadastroPelaDescricao(DtGatilhos.Rows(I).Item("setor_cadastropag"))
                        Financeiro.CredorDevedor.PlanoConta1 = DtGatilhos.Rows(I).Item("plano1desconto")
                        Financeiro.CredorDevedor.PlanoConta2 = DtGatilhos.Rows(I).Item("plano2desconto")
                        Financeiro.CredorDevedor.PlanoConta3 = DtGatilhos.Rows(I).Item("plano3desconto")
                        Financeiro.CredorDevedor.PlanoConta4 = DtGatilhos.Rows(I).Item("plano4desconto")

                        Financeiro.GravaConta()

                        ' NumeroConta now holds the second account. Its number goes into
                        ' numero_conta_credito, so a debit row ends up with both columns filled:
                        ' the debit number from the first posting and this one.
                        NumeroConta = Financeiro.ObterNumeroContaLancada()

                        RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set numero_conta_credito='" & EscapaTextoMysql(Financeiro.ObterNumeroContaLancada()) & "' where id='" & EscapaTextoMysql(DtGatilhos.Rows(I).Item("id")) & "'")

                        ' The third settlement reuses the bank, values and side already in
                        ' DadosConta, and only the account number changes.
                        livroCaixa.DadosConta.IdLojaCadastro = _idLojaCadastro
                        livroCaixa.DadosConta.NumeroConta = NumeroConta

                        If Not livroCaixa.GravaBaixa() Then
                            Throw New Exception("Não foi possível realizar a baixa da conta,operação cancelada!")
                        End If

                    End If

                Next

            End If

            ' ***** BUSCA ID DA CONCILIACAO ***** '

            DtGatilhos = RealizaConecaoMysqlDataTable("select * from gw_preconciliacao where idloja='" & EscapaTextoMysql(_idLojaCadastro) & "' and numero_abertura='" & EscapaTextoMysql(_numeroFechamento) & "'")

            ' Header data comes from the first gw_preconciliacao row whose numero_abertura equals
            ' the closing number. Lancamento.Periodo is kept here for the final update. If there
            ' is no such row, it throws after the loop's accounts have already been posted.
            If DtGatilhos.Rows.Count > 0 Then
                Lancamento.Periodo = DtGatilhos.Rows(0).Item("periodo")
                RealizaConecaoMysqlDataTable("insert into gw_financeiro_conciliacao (idloja,numero_caixa,codigo_operador,nome_operador,data_atualizacao,numero_fechamento,data_base,numero_caixafechamento,data_abertura,data_fechamento,operador_caixa,periodo,data_base_abertura,gerente_caixa) values ('" & EscapaTextoMysql(_idLojaCadastro) & "','" & EscapaTextoMysql(NumeroCaixa) & "','" & EscapaTextoMysql(CodigoUsuarioAbertura) & "','" & EscapaTextoMysql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaTextoMysql(_numeroFechamento) & "','" & ObterDataAtualPadraoMysql() & "','" & EscapaTextoMysql(DtGatilhos.Rows(0).Item("numero_caixa")) & "','" & FormataDataHoraMysql(DtGatilhos.Rows(0).Item("data_abertura")) & "','" & FormataDataHoraMysql(DtGatilhos.Rows(0).Item("data_fechamento")) & "','" & EscapaTextoMysql(DtGatilhos.Rows(0).Item("nome_operador")) & "','" & EscapaTextoMysql(DtGatilhos.Rows(0).Item("periodo")) & "','" & FormataDataMysql(DtGatilhos.Rows(0).Item("data_base")) & "','" & EscapaTextoMysql(DtGatilhos.Rows(0).Item("nome_gerente")) & "')")
            Else
                Throw New Exception("Não foi possível selecionar o numero do id,operação cancelada!")
            End If

            Dim IdConciliacao As String = ""

            ' The new id is found by taking the highest id for this store, cashier and closing, so
            ' when several headers match, the most recent insert is the one updated.
            DtGatilhos = RealizaConecaoMysqlDataTable("select id from gw_financeiro_conciliacao where idloja='" & EscapaTextoMysql(_idLojaCadastro) & "' and numero_caixa='" & EscapaTextoMysql(NumeroCaixa) & "' and excluido=0 and numero_fechamento='" & EscapaTextoMysql(_numeroFechamento) & "' order by id desc limit 0,1")

            If DtGatilhos.Rows.Count > 0 Then
                IdConciliacao = DtGatilhos.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o numero do id,operação cancelada!")
            End If

            ' Several columns get the same source value. For example, _trocoAbertura fills
            ' bordero_trocoprox, sistema_trocoab and sistema_maistrocoab, and _borderoTotal fills
            ' bordero_total and sistema_finalbordero.
            RealizaConecaoMysqlDataTable("update gw_financeiro_conciliacao set data_atualizacao='" & ObterDataHoraPadraoMysql() & "',bordero_total='" & FormataMoedaMysql(_borderoTotal) & "',bordero_trocoprox='" & FormataMoedaMysql(_trocoAbertura) & "',bordero_maistrocoprox='" & FormataMoedaMysql(_trocoFechamento) & "',sistema_total='" & FormataMoedaMysql(_sistemaValorBruto) & "',sistema_trocoab='" & FormataMoedaMysql(_trocoAbertura) & "',sistema_maistrocoab='" & FormataMoedaMysql(_trocoAbertura) & "',sistema_trocoprox='" & FormataMoedaMysql(_trocoFechamento) & "',sistema_menostrocprox='" & FormataMoedaMysql(_trocoResultado) & "',sistema_repique='" & FormataMoedaMysql(_repiqueTotal) & "',sistema_maisrepique='" & FormataMoedaMysql(_repiqueTotal) & "',sistema_pagamento='" & FormataMoedaMysql(_pagamentos) & "',sistema_retirada='" & FormataMoedaMysql(_retiradas) & "',sistema_finalbordero='" & FormataMoedaMysql(_borderoTotal) & "',sistema_finalsistema='" & FormataMoedaMysql(_sistemaValorBruto) & "',sistema_resultadofinal='" & FormataMoedaMysql(_sistemaValorLiquido) & "',lancamento_receitas='" & FormataMoedaMysql(_financeiroCredito) & "',lancamento_despesas='" & FormataMoedaMysql(_financeiroDebito) & "',lancamento_liquido='" & FormataMoedaMysql(_resultadoFinal) & "',lancamento_totalsistema='" & FormataMoedaMysql(_resultadoFinal) & "',lancamento_resultadofinal='" & FormataMoedaMysql(_diferencaFinanceiro) & "' where id='" & EscapaTextoMysql(IdConciliacao) & "'")

            ' Flags every non-deleted row of this closing as finalized and stamps the operator,
            ' time and the period taken from gw_preconciliacao.
            RealizaConecaoMysqlDataTable("update gw_financeiro_preconciliacao set finalizado=1,codigo_operador='" & EscapaTextoMysql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "',data_atualizacao='" & ObterDataHoraPadraoMysql() & "',periodo='" & EscapaTextoMysql(Lancamento.Periodo) & "' where excluido=0 and idloja='" & EscapaTextoMysql(_idLojaCadastro) & "' and numero_fechamento='" & EscapaTextoMysql(_numeroFechamento) & "'")
            ' The conciliado=0 condition means only rows not yet conciliated are changed, so
            ' running this again leaves those already marked as they are.
            RealizaConecaoMysqlDataTable("update gw_preconciliacao set conciliado=1 where conciliado=0 and idloja='" & EscapaTextoMysql(_idLojaCadastro) & "' and numero_abertura='" & EscapaTextoMysql(_numeroFechamento) & "'")

            Return True

        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message, so both
            ' validation messages and database errors arrive the same way.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Any value, including DataRow items, is turned into a string and escaped for MySQL quoting.
    ''' Nothing or DBNull becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function EscapaTextoMysql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function

End Class
