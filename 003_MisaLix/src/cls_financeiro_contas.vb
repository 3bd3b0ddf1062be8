' Accounts payable and receivable (gw_financeiro_contas): one account loaded, saved or removed, the lists of the
' accounts screen and its calendar, the accounts of a quotation or purchase, and the DRE's monthly sums.
Public Class cls_financeiro_contas
    Public DadosGerais As New cls_financeiro_contas_dados
    Public CredorDevedor As New cls_financeiro_contas_credor
    Public DadosBanco As New cls_financeiro_contas_banco
    Public Datas As New cls_financeiro_contas_datas
    Public Valores As New cls_financeiro_contas_valores
    Public Boleto As New cls_financeiro_contas_boleto

    ' The grid columns of the accounts screen.
    Private Const CamposGrid As String = "'0' as `Check`,case when excluido=1 then 'EXCLUIDA' when compensado=1 then 'PAGO' when data_vencimento<curdate() then 'VENCIDA' else 'PENDENTE' end as `Status`," &
        "id as `Nº Ctrl`,nome_fantasia as `Fantasia`,sobrenome_razao as `Razão`,valor_bruto as `Valor Bruto`,desconto as `Desconto`,acrescimo as `Acréscimo`,liquido as `Líquido`," &
        "data_vencimento as `Vencimento`,date(data_emissao) as `Emissão`,numero_documento as `Nº Documento`,codigo_barras as `Código Barras`,data_lancamento as `Lançamento`," &
        "nome_operador as `Operador`,obs as `Observação`,id_banco as `Código Banco`,banco as `Banco`,forma_pagamento as `Forma Pagamento`,especie_conta as `Espécie`"

    Private Shared Function Texto(valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then Return ""
        Return valor.ToString
    End Function

    Private Shared Function DataOuNulo(valor As String) As Object
        If IsDate(valor) Then Return CDate(valor)
        Return DBNull.Value
    End Function

    ' Loads the account IdConta of the store; False when it is not there.
    Public Function CarregaVariaveisConta() As Boolean
        Dim t As DataTable = ConsultaMysqlParametros("select * from gw_financeiro_contas where idloja=@p0 and id=@p1", DadosGerais.IdLojaCadastro, DadosGerais.IdConta)
        If t.Rows.Count = 0 Then Return False
        Dim r As DataRow = t.Rows(0)
        With DadosGerais
            .SetorFinaceiro = If(Texto(r("setor_financeiro")) = "DEBITO", SetorFinanceiro.DEBITO, SetorFinanceiro.CREDITO)
            .SetorReferencia = Nothing
            If [Enum].IsDefined(GetType(SetorReferenciaConta), Texto(r("setor_referencia"))) Then .SetorReferencia = [Enum].Parse(GetType(SetorReferenciaConta), Texto(r("setor_referencia")))
            .NumeroReferencia = Texto(r("numero_referencia"))
            .Compensado = Texto(r("compensado"))
            .Investimento = Texto(r("investimento"))
            .NaoIncluirCadastro = Texto(r("nao_incluir"))
            .ManutencaoGw = Texto(r("manutencao_gw"))
            .ManutencaoMs = Texto(r("manutencao_ms"))
            .CodigoBarras = Texto(r("codigo_barras"))
            .NumeroDocumento = Texto(r("numero_documento"))
            .ObsConta = Texto(r("obs"))
            .CodigoOperadorLancamento = Texto(r("codigo_operador"))
            .NomeOperadorLancamento = Texto(r("nome_operador"))
        End With
        With CredorDevedor
            .SetorCadastro = ObterNomeSetorCadastroPelaDescricao(Texto(r("setor_cadastro")))
            .CodigoCredorDevedor = Texto(r("codigo_credordevedor"))
            .Fantasia = Texto(r("nome_fantasia"))
            .RazaoSocial = Texto(r("sobrenome_razao"))
            .PlanoConta1 = Texto(r("plano1"))
            .PlanoConta2 = Texto(r("plano2"))
            .PlanoConta3 = Texto(r("plano3"))
            .PlanoConta4 = Texto(r("plano4"))
        End With
        DadosBanco.CodigoBanco = Texto(r("id_banco"))
        DadosBanco.NomeBanco = Texto(r("banco"))
        DadosBanco.NomeCarteiraBancaria = Texto(r("carteira"))
        With Valores
            .FormaPagamento = Texto(r("forma_pagamento"))
            .tipoPagamento = Texto(r("tipo_pagamento"))
            .EspecieCadastrada = Texto(r("especie_conta"))
            .ValorBruto = Texto(r("valor_bruto"))
            .Desconto = Texto(r("desconto"))
            .Acrescimo = Texto(r("acrescimo"))
            .ValorLiquido = Texto(r("liquido"))
            .DescontoPorcentagem = Texto(r("desconto_porcentagem"))
            .DiasPagamento = Texto(r("dias_pagamento"))
        End With
        With Datas
            .DataEmissao = If(IsDBNull(r("data_emissao")), "", CDate(r("data_emissao")).ToShortDateString)
            .DataVencimento = If(IsDBNull(r("data_vencimento")), "", CDate(r("data_vencimento")).ToShortDateString)
            .DataLancamento = If(IsDBNull(r("data_lancamento")), "", CDate(r("data_lancamento")).ToShortDateString)
            .DataCompensado = If(IsDBNull(r("data_compesado")), "", CDate(r("data_compesado")).ToShortDateString)
        End With
        Return True
    End Function

    ' Saves the account: a new one when IdConta holds no number (IdConta then holds the new number), else the one
    ' IdConta names. Errors come back as exceptions with the message for the user.
    Public Function GravaConta() As Boolean
        If Not IsNumeric(DadosGerais.IdLojaCadastro) Then Throw New Exception("Empresa não informada,operação cancelada!")
        If Trim(CredorDevedor.Fantasia & "") = "" Then Throw New Exception("Necessário informar o credor/devedor da conta,operação cancelada!")
        If Not IsDate(Datas.DataEmissao) Then Throw New Exception("Data de emissão inválida,operação cancelada!")
        If Not IsDate(Datas.DataVencimento) Then Throw New Exception("Data de vencimento inválida,operação cancelada!")
        If Not IsNumeric(Valores.ValorLiquido) OrElse CDbl(Valores.ValorLiquido) <= 0 Then Throw New Exception("Valor líquido da conta inválido,operação cancelada!")
        Dim especie As String = If(Texto(Valores.EspecieCadastrada) <> "", Valores.EspecieCadastrada, Texto(Valores.tipoPagamento))
        Dim parametros() As Object = {DadosGerais.IdLojaCadastro, ObterNomeSetorFincanceiro(), ObterNomeSetorCadastro(), ObterNomeSetorReferencia(), Texto(DadosGerais.NumeroReferencia),
            Val(Texto(CredorDevedor.CodigoCredorDevedor)), Texto(CredorDevedor.Fantasia), Texto(CredorDevedor.RazaoSocial), Texto(CredorDevedor.PlanoConta1), Texto(CredorDevedor.PlanoConta2),
            Texto(CredorDevedor.PlanoConta3), Texto(CredorDevedor.PlanoConta4), Texto(Valores.FormaPagamento), Texto(Valores.tipoPagamento), especie, Val(Texto(DadosBanco.CodigoBanco)),
            Texto(DadosBanco.NomeBanco), Texto(DadosBanco.NomeCarteiraBancaria), If(IsNumeric(Valores.ValorBruto), CDbl(Valores.ValorBruto), 0), If(IsNumeric(Valores.Desconto), CDbl(Valores.Desconto), 0), If(IsNumeric(Valores.Acrescimo), CDbl(Valores.Acrescimo), 0),
            CDbl(Valores.ValorLiquido), If(IsNumeric(Valores.DescontoPorcentagem), CDbl(Valores.DescontoPorcentagem), 0), Texto(Valores.DiasPagamento), CDate(Datas.DataEmissao), CDate(Datas.DataVencimento),
            Texto(DadosGerais.CodigoBarras), Texto(DadosGerais.NumeroDocumento), Texto(DadosGerais.ObsConta), If(Texto(DadosGerais.Investimento) = "1", 1, 0),
            If(Texto(DadosGerais.NaoIncluirCadastro) = "1", 1, 0), If(Texto(DadosGerais.ManutencaoGw) = "1", 1, 0), If(Texto(DadosGerais.ManutencaoMs) = "1", 1, 0),
            If(Texto(DadosGerais.CodigoOperadorLancamento) = "", CodigoUsuarioAbertura, DadosGerais.CodigoOperadorLancamento),
            If(Texto(DadosGerais.NomeOperadorLancamento) = "", NomeUsuarioAbertura, DadosGerais.NomeOperadorLancamento), If(UCase(Texto(Valores.tipoPagamento)) = "BOLETO", 1, 0),
            DadosGerais.IdConta}
        Dim campos As String = "setor_financeiro=@p1,setor_cadastro=@p2,setor_referencia=@p3,numero_referencia=@p4,codigo_credordevedor=@p5,nome_fantasia=@p6,sobrenome_razao=@p7," &
            "plano1=@p8,plano2=@p9,plano3=@p10,plano4=@p11,forma_pagamento=@p12,tipo_pagamento=@p13,especie_conta=@p14,id_banco=@p15,banco=@p16,carteira=@p17,valor_bruto=@p18," &
            "desconto=@p19,acrescimo=@p20,liquido=@p21,desconto_porcentagem=@p22,dias_pagamento=@p23,data_emissao=@p24,data_vencimento=@p25,codigo_barras=@p26," &
            "numero_documento=@p27,obs=@p28,investimento=@p29,nao_incluir=@p30,manutencao_gw=@p31,manutencao_ms=@p32,codigo_operador=@p33,nome_operador=@p34,boleto=@p35"
        If IsNumeric(DadosGerais.IdConta) Then
            ConsultaMysqlParametros("update gw_financeiro_contas set " & campos & " where idloja=@p0 and id=@p36", parametros)
        Else
            DadosGerais.IdConta = ConsultaMysqlParametros("insert into gw_financeiro_contas set idloja=@p0,data_lancamento=curdate(),datahora_lancamento=now()," & campos &
                                                          "; select last_insert_id() as id", parametros).Rows(0)("id").ToString
        End If
        Return True
    End Function

    ' The number of the account saved last.
    Public Function ObterNumeroContaLancada() As String
        Return DadosGerais.IdConta
    End Function

    ' True when the account IdConta is already paid.
    Public Function VerificarContasCompensadas() As Boolean
        Return ConsultaMysqlParametros("select id from gw_financeiro_contas where idloja=@p0 and id=@p1 and compensado=1", DadosGerais.IdLojaCadastro, DadosGerais.IdConta).Rows.Count > 0
    End Function

    ' Removes the unpaid accounts of a reference (NumeroReferencia under SetorReferencia) when one is given, else the account IdConta.
    Public Function ExcluirContas() As Boolean
        Dim condicao As String = If(Texto(DadosGerais.NumeroReferencia) <> "" And DadosGerais.SetorReferencia.HasValue, "numero_referencia=@p1 and setor_referencia=@p2", "id=@p1")
        ConsultaMysqlParametros("update gw_financeiro_contas set excluido=1,motivo_exclusao=@p3,datahora_excluido=now(),codigo_operador=@p4,nome_operador=@p5 where excluido=0 and compensado=0 and idloja=@p0 and " & condicao,
                                DadosGerais.IdLojaCadastro, If(condicao = "id=@p1", DadosGerais.IdConta, DadosGerais.NumeroReferencia), ObterNomeSetorReferencia(),
                                Texto(DadosGerais.MotivoExclusao), CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return True
    End Function

    ' The accounts of the sector (credit or debit) in the situation, by the date column given, between the dates.
    Public Function CarregaInformacoesGrid(situacao As SituacaoConta, colunaData As String, dataInicial As String, dataFinal As String) As DataTable
        Dim filtro As String
        Select Case situacao
            Case SituacaoConta.PENDENTE : filtro = "excluido=0 and compensado=0"
            Case SituacaoConta.COMPENSADA : filtro = "excluido=0 and compensado=1"
            Case SituacaoConta.VENCIDAS : filtro = "excluido=0 and compensado=0 and data_vencimento<curdate()"
            Case SituacaoConta.EXCLUIDAS : filtro = "excluido=1"
            Case Else : filtro = "excluido=0"
        End Select
        Return ConsultaMysqlParametros("select " & CamposGrid & " from gw_financeiro_contas where " & filtro & " and idloja=@p0 and setor_financeiro=@p1 and date(" & colunaData & ") between @p2 and @p3 order by " & colunaData & ",id",
                                       DadosGerais.IdLojaCadastro, ObterNomeSetorFincanceiro(), CDate(dataInicial).Date, CDate(dataFinal).Date)
    End Function

    ' The accounts of the sector found by one of the search options of the accounts screen.
    Public Function ProcuraContas(opcao As String, criterio As String) As DataTable
        Dim filtro As String
        Select Case opcao
            Case "Nº Ctrl" : filtro = "id=@p2"
            Case "Código" : filtro = "codigo_credordevedor=@p2"
            Case "Razão" : filtro = "sobrenome_razao like concat('%',@p2,'%')"
            Case "Nº Documento" : filtro = "numero_documento=@p2"
            Case "Código Barras" : filtro = "codigo_barras=@p2"
            Case "Observação" : filtro = "obs like concat('%',@p2,'%')"
            Case Else : filtro = "nome_fantasia like concat('%',@p2,'%')"
        End Select
        Return ConsultaMysqlParametros("select " & CamposGrid & " from gw_financeiro_contas where excluido=0 and idloja=@p0 and (@p1='' or setor_financeiro=@p1) and " & filtro & " order by data_vencimento,id",
                                       DadosGerais.IdLojaCadastro, ObterNomeSetorFincanceiro(), criterio)
    End Function

    ' The accounts of a reference (a quotation, a purchase) on the sector; only the paid ones when asked.
    Public Function CarregaContasPeloSetorReferencia(somenteCompensadas As Boolean) As DataTable
        Return ConsultaMysqlParametros("select * from gw_financeiro_contas where excluido=0 and idloja=@p0 and setor_financeiro=@p1 and setor_referencia=@p2 and numero_referencia=@p3" &
                                       If(somenteCompensadas, " and compensado=1", "") & " order by data_vencimento,id", DadosGerais.IdLojaCadastro, ObterNomeSetorFincanceiro(),
                                       ObterNomeSetorReferencia(), Texto(DadosGerais.NumeroReferencia))
    End Function

    ' The cash flow to come: the open accounts due in the period, account by account (DETALHADO) or by day (AGRUPADO)
    ' with the day's balance and the balance carried on from saldoInicial.
    Public Function CarregaFluxoCaixaPrevisto(dataInicial As Date, dataFinal As Date, saldoInicial As Double, opcao As OpcaoFluxoCaixa) As DataTable
        Const Valores As String = "sum(if(setor_financeiro='CREDITO',liquido,0)) as `Receber`,sum(if(setor_financeiro='DEBITO',liquido,0)) as `Pagar`"
        Const Origem As String = " from gw_financeiro_contas where excluido=0 and compensado=0 and idloja=@p0 and data_vencimento between @p1 and @p2"
        If opcao = OpcaoFluxoCaixa.DETALHADO Then
            Return ConsultaMysqlParametros("select data_vencimento as `Vencimento`,id as `Nº Ctrl`,setor_financeiro as `Setor`,nome_fantasia as `Credor/Devedor`,plano2 as `Plano`," &
                                           "forma_pagamento as `Forma Pagamento`," & Valores & Origem & " group by id order by data_vencimento,id", DadosGerais.IdLojaCadastro, dataInicial, dataFinal)
        End If
        Dim fluxo As DataTable = ConsultaMysqlParametros("select data_vencimento as `Vencimento`," & Valores & Origem & " group by data_vencimento order by data_vencimento",
                                                         DadosGerais.IdLojaCadastro, dataInicial, dataFinal)
        fluxo.Columns.Add("Saldo do Dia", GetType(Double))
        fluxo.Columns.Add("Saldo Acumulado", GetType(Double))
        Dim saldo As Double = saldoInicial
        For Each linha As DataRow In fluxo.Rows
            linha("Saldo do Dia") = CDbl(linha("Receber")) - CDbl(linha("Pagar"))
            saldo += CDbl(linha("Saldo do Dia"))
            linha("Saldo Acumulado") = saldo
        Next
        Return fluxo
    End Function

    ' The balance of the store's bank accounts, where the cash flow starts.
    Public Function ObterSaldoBancos() As Double
        Return CDbl(ConsultaMysqlParametros("select ifnull(sum(saldo),0) as saldo from gw_banco where excluido=0 and idloja=@p0", DadosGerais.IdLojaCadastro).Rows(0)("saldo"))
    End Function

    ' The customer's unpaid receivables due up to the date.
    Public Function CarregaContasPeloCodigoCliente(dataLimite As Date, codigoCliente As String) As DataTable
        Return ConsultaMysqlParametros("select id,data_vencimento,liquido from gw_financeiro_contas where excluido=0 and compensado=0 and idloja=@p0 and setor_financeiro='CREDITO'" &
                                       " and setor_cadastro='CLIENTES' and codigo_credordevedor=@p1 and data_vencimento<=@p2 order by data_vencimento", DadosGerais.IdLojaCadastro, codigoCliente, dataLimite)
    End Function

    ' True when an unpaid account still carries the bank's wallet.
    Public Function VerificaCarteiraEmUso() As Boolean
        Return ConsultaMysqlParametros("select id from gw_financeiro_contas where excluido=0 and compensado=0 and idloja=@p0 and banco=@p1 and carteira=@p2 limit 1",
                                       DadosGerais.IdLojaCadastro, DadosBanco.NomeBanco, DadosBanco.NomeCarteiraBancaria).Rows.Count > 0
    End Function

    Public Function ObterSituacaoContaPelaDescricao(descricao As String) As SituacaoConta
        Select Case UCase(descricao)
            Case "COMPENSADA" : Return SituacaoConta.COMPENSADA
            Case "TODAS" : Return SituacaoConta.TODAS
            Case "VENCIDAS" : Return SituacaoConta.VENCIDAS
            Case "EXCLUIDAS", "EXCLUÍDAS" : Return SituacaoConta.EXCLUIDAS
            Case Else : Return SituacaoConta.PENDENTE
        End Select
    End Function

    ' The column of the date the screen's "Data Base" names.
    Public Function ObterDataBasePelaDescricao(descricao As String) As String
        Select Case UCase(descricao)
            Case "EMISSÃO", "EMISSAO" : Return "data_emissao"
            Case "COMPENSAÇÃO", "COMPENSACAO", "PAGAMENTO" : Return "data_compesado"
            Case "LANÇAMENTO", "LANCAMENTO" : Return "data_lancamento"
            Case Else : Return "data_vencimento"
        End Select
    End Function

    Public Function ObterNomeSetorFincanceiro() As String
        Return If(DadosGerais.SetorFinaceiro.HasValue, DadosGerais.SetorFinaceiro.Value.ToString, "")
    End Function

    Public Function ObterNomeSetorCadastro() As String
        Return CredorDevedor.SetorCadastro.ToString
    End Function

    Public Function ObterNomeSetorReferencia() As String
        Return If(DadosGerais.SetorReferencia.HasValue, DadosGerais.SetorReferencia.Value.ToString, "")
    End Function

    Public Function ObterNomeSetorCadastroPelaDescricao(descricao As String) As SetorCadastro
        If [Enum].IsDefined(GetType(SetorCadastro), UCase(Texto(descricao))) Then Return [Enum].Parse(GetType(SetorCadastro), UCase(descricao))
        Return SetorCadastro.FORNECEDORES
    End Function

#Region "DRE"
    ' Paid or open accounts of the sector on the plan (as far as it is given) between Datas.DataInicial and DataFinal, summed by month.
    Public Function CarregaInformacoesPeloPlanoContaAgrupadoAnoMes() As DataTable
        Dim planos As String = ""
        Dim parametros As New List(Of Object) From {DadosGerais.IdLojaCadastro, ObterNomeSetorFincanceiro(), CDate(Datas.DataInicial).Date, CDate(Datas.DataFinal).Date}
        For Each p As String In {CredorDevedor.PlanoConta1, CredorDevedor.PlanoConta2, CredorDevedor.PlanoConta3, CredorDevedor.PlanoConta4}
            If Texto(p) = "" Then Exit For
            planos &= " and plano" & (parametros.Count - 3) & "=@p" & parametros.Count
            parametros.Add(p)
        Next
        Return SomaPorMes("sum(liquido)", "setor_financeiro=@p1" & planos, parametros.ToArray)
    End Function

    ' Fees kept off the received credits (the discounts of card, ticket and slip receipts).
    Public Function CarregaInformacoesTaxasAgrupadoAnoMes() As DataTable
        Return SomaPorMes("sum(desconto)", "setor_financeiro='CREDITO' and especie_conta in ('CREDITO','DEBITO','TICKET','BOLETO','CARTAO')",
                          DadosGerais.IdLojaCadastro, "", CDate(Datas.DataInicial).Date, CDate(Datas.DataFinal).Date)
    End Function

    ' Paid debits marked as the company's investments.
    Public Function CarregaInformacoesInvestimentoAnoMes() As DataTable
        Return SomaPorMes("sum(liquido)", "setor_financeiro='DEBITO' and investimento=1", DadosGerais.IdLojaCadastro, "", CDate(Datas.DataInicial).Date, CDate(Datas.DataFinal).Date)
    End Function

    ' Transfers into the accounts kept as applications (gw_banco.aplicacao).
    Public Function CarregaInformacoesAplicacoesAnoMes() As DataTable
        Return ConsultaMysqlParametros("select month(t.data) as mes,year(t.data) as ano,sum(t.valor) as total,'' as plano1,'' as plano2,'' as plano3,'' as plano4 from gw_financeiro_transferencia t" &
                                       " join gw_banco b on b.id=t.idbancocredito where t.excluido=0 and b.aplicacao=1 and t.idloja=@p0 and t.data between @p1 and @p2 group by year(t.data),month(t.data)",
                                       DadosGerais.IdLojaCadastro, CDate(Datas.DataInicial).Date, CDate(Datas.DataFinal).Date)
    End Function

    ' @p0 the store, @p2/@p3 the dates; paid accounts by payment date when Compensado is "1", else all by due date.
    Private Function SomaPorMes(soma As String, filtro As String, ParamArray parametros() As Object) As DataTable
        Dim data As String = If(Texto(DadosGerais.Compensado) = "1", "data_compesado", "data_vencimento")
        Return ConsultaMysqlParametros("select month(" & data & ") as mes,year(" & data & ") as ano,plano1,plano2,plano3,plano4," & soma & " as total from gw_financeiro_contas where excluido=0 and nao_incluir=0" &
                                       If(data = "data_compesado", " and compensado=1", "") & " and idloja=@p0 and " & filtro & " and " & data & " between @p2 and @p3 group by year(" & data & "),month(" & data & "),plano1,plano2,plano3,plano4", parametros)
    End Function
#End Region
End Class

Public Class cls_financeiro_contas_dados
    Public Property IdLojaCadastro As String
    Public Property IdConta As String
    Public Property SetorFinaceiro As SetorFinanceiro?
    Public Property SetorReferencia As SetorReferenciaConta?
    Public Property SetorCadastro As SetorCadastro
    Public Property NumeroReferencia As String
    Public Property NumeroDocumento As String
    Public Property NumeroOrcamento As Double
    Public Property CodigoBarras As String
    Public Property ObsConta As String
    Public Property Compensado As String
    Public Property Investimento As String
    Public Property NaoIncluirCadastro As String
    Public Property ManutencaoGw As String
    Public Property ManutencaoMs As String
    Public Property MotivoExclusao As String
    Public Property CodigoOperadorLancamento As String
    Public Property NomeOperadorLancamento As String
    Public Property CodigoOperadorAlterado As String
    Public Property NomeOperadorAlterado As String
    Public Property DataInicial As Date
    Public Property DataFinal As Date
    Public Property OpcaoProcura As String
    Public Property CriterioPesquisa As String
    Public Property PermitirVisualizarTodosConsultores As Boolean
End Class

Public Class cls_financeiro_contas_credor
    Public Property SetorCadastro As SetorCadastro
    Public Property CodigoCredorDevedor As String
    Public Property Fantasia As String
    Public Property RazaoSocial As String
    Public Property PlanoConta1 As String
    Public Property PlanoConta2 As String
    Public Property PlanoConta3 As String
    Public Property PlanoConta4 As String
End Class

Public Class cls_financeiro_contas_banco
    Public Property CodigoBanco As String
    Public Property NomeBanco As String
    Public Property NomeCarteiraBancaria As String
End Class

Public Class cls_financeiro_contas_boleto
    Public Property NumeroConta As String
    Public Property CaminhoBoleto As String = ""
End Class
