' The reconciliation's session and the pieces of it no other part holds: the store, session and period it works on,
' its helpers made once, the session's opening data, the sessions waiting for reconciliation and the summary of
' what the register counted (Caixa), what the sales say (Sistema) and what the finance entries hold (Financeiro).
Partial Public Class cls_financeiro_conciliacao_caixa
    Public Property UtilitarioBarra As cls_utilitarios

    Public Sub New()
        Financeiro = New cls_financeiro_contas
        Lancamento = New cls_financeiro_conciliacao_lancamento
        FormasPagamento = New cls_cadastro_formas_recebimento
        Utilitarios = New cls_utilitarios
        livroCaixa = New cls_financeiro_livro_caixa
        Fechamento = New cls_financeiro_conciliacao_fechamento
        Produto = New cls_produto_venda
        vendasProduto = New cls_rpt_vendas_produtos
        repique = New cls_rpt_financeiro_comissoes
        DadosPreConciliacaoCaixa = New cls_sub_financeiro_pre_conciliacao_caixa
        DadosAberturaCaixa = New cls_sub_financeiro_abertura_caixa
    End Sub

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property NumeroFechamento As String
        Get
            Return _numeroFechamento
        End Get
        Set(value As String)
            _numeroFechamento = value
        End Set
    End Property

    Public Property DataInicial As String
        Get
            Return _dataInicial
        End Get
        Set(value As String)
            _dataInicial = value
        End Set
    End Property

    Public Property DataFinal As String
        Get
            Return _dataFinal
        End Get
        Set(value As String)
            _dataFinal = value
        End Set
    End Property

    ' The session's opening date, change and period, from the register's pre-reconciliation of it (each of its rows, one a
    ' payment method, repeats the change); its tips by kind (cheque 0 manual, 1 cheque, 2 card), the tabs hung and the
    ' courtesy in its receipts, and the tabs paid in it.
    Public Sub CarregaVariaveisFechamento()
        Dim t As DataTable = ConsultaMysqlParametros("select data_abertura,data_fechamento,periodo,max(troco) as troco,max(troco_proximo) as troco_proximo from gw_preconciliacao where idloja=@p0 and numero_abertura=@p1" &
                                                     " group by data_abertura,data_fechamento,periodo", _idLojaCadastro, _numeroFechamento)
        If t.Rows.Count = 0 Then Throw New Exception("Não foi possível selecionar o fechamento nº " & _numeroFechamento & ",operação cancelada!")
        Fechamento.DataEmissao = CDate(t.Rows(0)("data_abertura")).ToShortDateString
        Lancamento.Periodo = t.Rows(0)("periodo").ToString
        DadosPreConciliacaoCaixa.Periodo = Lancamento.Periodo
        _trocoAbertura = If(IsNumeric(t.Rows(0)("troco")), CDbl(t.Rows(0)("troco")), 0)
        _trocoFechamento = If(IsNumeric(t.Rows(0)("troco_proximo")), CDbl(t.Rows(0)("troco_proximo")), 0)
        _trocoResultado = _trocoAbertura - _trocoFechamento
        Dim s As DataRow = ConsultaMysqlParametros("select (select ifnull(sum(valor),0) from gw_controle_repique where excluido=0 and cheque=0 and idloja=@p0 and numero_abertura=@p1) as manual," &
                                                   "(select ifnull(sum(valor),0) from gw_controle_repique where excluido=0 and cheque=1 and idloja=@p0 and numero_abertura=@p1) as cheque," &
                                                   "(select ifnull(sum(valor),0) from gw_controle_repique where excluido=0 and cheque=2 and idloja=@p0 and numero_abertura=@p1) as cartao," &
                                                   "(select ifnull(sum(pendura),0) from gw_recebimento_mov where excluido=0 and idloja=@p0 and numero_abertura=@p1) as pendura," &
                                                   "(select ifnull(sum(cortesia),0) from gw_recebimento_mov where excluido=0 and idloja=@p0 and numero_abertura=@p1) as cortesia," &
                                                   "(select ifnull(sum(valor_pago),0) from gw_penduras_pagas where idloja=@p0 and numero_fechamento_pago=@p1) as pagas", _idLojaCadastro, _numeroFechamento).Rows(0)
        _repiqueManual = CDbl(s("manual")) : _repiqueCheque = CDbl(s("cheque")) : _repiqueCartao = CDbl(s("cartao")) : _repiqueTotal = _repiqueManual + _repiqueCheque + _repiqueCartao
        _pendurasPenduradas = CDbl(s("pendura")) : _cortesia = CDbl(s("cortesia")) : _pendurasPagas = CDbl(s("pagas"))
    End Sub

    ' The register sessions closed and not yet reconciled, with their counted total against the system's (each row, one a
    ' payment method, repeats it).
    Public Function CarregaFechamentosPendentes() As DataTable
        Return ConsultaMysqlParametros("select numero_abertura as `Nº Fechamento`,numero_caixa as `Nº Caixa`,sum(valor) as `Valor`,data_abertura as `Data Abertura`,data_fechamento as `Data Fechamento`," &
                                       "nome_operador as `Operador (AB)`,nome_gerente as `Gerente`,periodo as `Periodo`,if(sum(valor)<>max(total_sistema),'DIFERENÇA ENTRE CAIXA E SISTEMA','') as `Ocorrência`" &
                                       " from gw_preconciliacao where conciliado=0 and idloja=@p0 group by numero_abertura,numero_caixa,data_abertura,data_fechamento,nome_operador,nome_gerente,periodo order by numero_abertura", _idLojaCadastro)
    End Function

    ' One line per payment method of the session: counted at the register, taken by the sales (their receipts settled
    ' in it) and entered in finance; the totals are kept for the reconciliation's closing and its summary: the sales'
    ' gross (what they took, each row repeating the session's, with the tabs hung and the courtesy) less these plus the
    ' manual tips, against the slip (counted) plus what left the register (payments entered in finance, withdrawals).
    Public Function CarregaInformacoesGridResumo(incluirFinanceiro As Boolean) As DataTable
        Dim resumo As New DataTable
        For Each c As String In {"Pagamentos", "Espécie"}
            resumo.Columns.Add(c, GetType(String))
        Next
        For Each c As String In {"Caixa", "Sistema", "Caixa (-) Sistema", "Financeiro", "Financeiro (-) Sistema"}
            resumo.Columns.Add(c, GetType(Double))
        Next
        _sistemaValorBruto = 0 : _borderoValor = 0 : _financeiroCredito = 0 : _financeiroDebito = 0
        For Each r As DataRow In ConsultaMysqlParametros("select p.descricao_pag,p.tipo_pag,sum(p.valor) as caixa,max(p.total_sistema) as total_sistema,(select ifnull(sum(d.valor),0) from gw_caixa_detalha d where d.excluido=0 and d.fechado=1 and d.baixa=1" &
                                                         " and d.idloja=p.idloja and d.numero_fechamento=p.numero_abertura and d.descricao=p.descricao_pag and d.tipo=p.tipo_pag) as sistema,(select ifnull(sum(f.liquido),0) from gw_financeiro_preconciliacao f" &
                                                         " where f.excluido=0 and f.idloja=p.idloja and f.numero_fechamento=p.numero_abertura and f.credito_debito='CREDITO' and f.fantasia=p.descricao_pag) as financeiro" &
                                                         " from gw_preconciliacao p where p.idloja=@p0 and p.numero_abertura=@p1 group by p.descricao_pag,p.tipo_pag order by p.descricao_pag", _idLojaCadastro, _numeroFechamento).Rows
            Dim caixa As Double = If(IsNumeric(r("caixa")), CDbl(r("caixa")), 0), sistema As Double = If(IsNumeric(r("sistema")), CDbl(r("sistema")), 0), financeiro As Double = If(incluirFinanceiro, If(IsNumeric(r("financeiro")), CDbl(r("financeiro")), 0), 0)
            resumo.Rows.Add(r("descricao_pag"), r("tipo_pag"), caixa, sistema, caixa - sistema, financeiro, financeiro - sistema)
            _borderoValor += caixa
            _sistemaValorBruto = If(IsNumeric(r("total_sistema")), CDbl(r("total_sistema")), 0)
        Next
        For Each r As DataRow In ConsultaMysqlParametros("select credito_debito,sum(liquido) as liquido from gw_financeiro_preconciliacao where excluido=0 and idloja=@p0 and numero_fechamento=@p1 group by credito_debito", _idLojaCadastro, _numeroFechamento).Rows
            If r("credito_debito").ToString = "CREDITO" Then _financeiroCredito = If(IsNumeric(r("liquido")), CDbl(r("liquido")), 0) Else _financeiroDebito = If(IsNumeric(r("liquido")), CDbl(r("liquido")), 0)
        Next
        _retiradas = CDbl(ConsultaMysqlParametros("select ifnull(sum(valor),0) as v from gw_pagamento_caixa where excluido=0 and setor='RETIRADA' and idloja=@p0 and numero_abertura=@p1", _idLojaCadastro, _numeroFechamento).Rows(0)("v"))
        _pagamentos = _financeiroDebito
        _sistemaValorBruto += _pendurasPenduradas + _cortesia
        _sistemaValorLiquido = _sistemaValorBruto - _pendurasPenduradas - _cortesia + _repiqueManual
        _borderoTotal = _borderoValor + _pagamentos + _retiradas
        _resultadoFinal = _financeiroCredito - _financeiroDebito
        _diferencaFinanceiro = _resultadoFinal - _sistemaValorLiquido
        Return resumo
    End Function
End Class
