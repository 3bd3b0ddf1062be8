' The vendor's back office on the accounts: consultants' commissions (gw_financeiro_comissao) and their analyses, the
' monthly maintenance billing of licensed customers (gw_sistema_manutencao), and the bank slip of an account as a PDF.
Partial Public Class cls_financeiro_contas
    Public Property ModeloEtiqueta As String
    Public Property DiaInicialCobranca As Integer
    Public Property DiaFinalCobranca As Integer
    Public Property ProximoMes As Boolean

    ' A commission is released once the customer's account it comes from is paid, and paid once the consultant's account exists.
    Private Const Liberada As String = "(select count(*) from gw_financeiro_contas c where c.id=m.numero_conta and c.compensado=1)>0"
    Private Const Paga As String = "m.status_pagamento_vendedor='PAGO'"

    Public Function CarregaComissaoOrcamento() As DataTable
        Dim filtro As String = " and m.data_base between @p1 and @p2"
        Select Case DadosGerais.OpcaoProcura
            Case "Consultor" : filtro = " and m.codigo_comissao=@p3"
            Case "Código Cliente" : filtro = " and m.codigo_cliente=@p3"
            Case "Nome Fantasia" : filtro = " and m.fantasia like concat('%',@p3,'%')"
        End Select
        If Not DadosGerais.PermitirVisualizarTodosConsultores Then filtro &= " and m.codigo_comissao=@p4"
        Return ConsultaMysqlParametros("select m.codigo_comissao,m.nome_comissao,m.numero_orcamento,m.numero_conta,m.codigo_cliente,m.fantasia,m.data_base,m.tipo_produto,m.subtotal,m.desconto," &
            "m.acrescimo,m.total,m.custo_venda,m.valor_liquido_venda,m.numero_parcela,m.porcentagem,m.valor_comissao,if(" & Liberada & " and not " & Paga & ",m.valor_comissao,0) as comissao_liberada," &
            "if(" & Paga & ",m.valor_comissao,0) as comissao_paga,if(" & Liberada & ",0,m.valor_comissao) as comissao_pendente from gw_financeiro_comissao m where m.excluido=0 and m.idloja=@p0" & filtro &
            " order by m.nome_comissao,m.data_base", DadosGerais.IdLojaCadastro, DadosGerais.DataInicial.Date, DadosGerais.DataFinal.Date, DadosGerais.CriterioPesquisa, CodigoUsuarioAbertura)
    End Function

    ' The released and unpaid commissions by consultant, ready to become the consultants' accounts.
    Public Function CarregaComissoesAgrupadasGeracao() As DataTable
        Return ConsultaMysqlParametros("select m.codigo_comissao,m.nome_comissao,sum(m.valor_comissao) as valor_comissao from gw_financeiro_comissao m where m.excluido=0 and m.idloja=@p0 and " &
                                       Liberada & " and not " & Paga & " group by m.codigo_comissao,m.nome_comissao order by m.nome_comissao", DadosGerais.IdLojaCadastro)
    End Function

    ' One payable account per consultant with released commissions; the commissions are then paid under that account.
    Public Sub GeraComissaoConsultoresVendasConcluidas()
        For Each r As DataRow In CarregaComissoesAgrupadasGeracao().Rows
            DadosGerais.IdConta = ""
            DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
            DadosGerais.SetorReferencia = SetorReferenciaConta.PAGAMENTO_COMISSAO
            CredorDevedor.SetorCadastro = SetorCadastro.FUNCIONARIOS
            CredorDevedor.CodigoCredorDevedor = r("codigo_comissao").ToString
            CredorDevedor.Fantasia = r("nome_comissao").ToString
            CredorDevedor.RazaoSocial = r("nome_comissao").ToString
            Valores.ValorBruto = r("valor_comissao").ToString
            Valores.ValorLiquido = r("valor_comissao").ToString
            GravaConta()
            ConsultaMysqlParametros("update gw_financeiro_comissao m set m.status_pagamento_vendedor='PAGO',m.datageracao_conta=now() where m.excluido=0 and m.idloja=@p0 and m.codigo_comissao=@p1 and " &
                                    Liberada & " and not " & Paga, DadosGerais.IdLojaCadastro, r("codigo_comissao"))
        Next
    End Sub

    ' Moves the quotation's commissions to another consultant.
    Public Sub AlteraCodigoConsultorOrcamento()
        ConsultaMysqlParametros("update gw_financeiro_comissao set codigo_comissao=@p2,nome_comissao=@p3 where excluido=0 and idloja=@p0 and numero_orcamento=@p1 and status_pagamento_vendedor<>'PAGO'",
                                DadosGerais.IdLojaCadastro, DadosGerais.NumeroOrcamento, DadosGerais.CodigoOperadorAlterado, DadosGerais.NomeOperadorAlterado)
        ConsultaMysqlParametros("update gw_orcamento set codigo_vendedor=@p2 where excluido=0 and idloja=@p0 and numero_orcamento=@p1", DadosGerais.IdLojaCadastro, DadosGerais.NumeroOrcamento, DadosGerais.CodigoOperadorAlterado)
    End Sub

    ' Commissions generated for the consultant between the dates.
    Public Function ComissaoGeradasPorConsultorData(consultor As Long, dataInicial As Date, dataFinal As Date, util As cls_utilitarios) As DataTable
        Return ConsultaMysqlParametros("select m.codigo_cliente,m.fantasia,m.numero_orcamento,m.tipo_produto,m.previsao_compensacao,m.valor_comissao,if(" & Paga & ",'SIM','NÃO') as pago," &
                                       "if(" & Liberada & ",m.valor_comissao,0) as valor_liberado from gw_financeiro_comissao m where m.excluido=0 and m.codigo_comissao=@p0 and m.data_base between @p1 and @p2 order by m.data_base",
                                       consultor, dataInicial.Date, dataFinal.Date)
    End Function

    ' Commissions paid to the consultant between the dates (by the date their account was generated).
    Public Function ComissaoPagaPorConsultorData(consultor As Long, dataInicial As Date, dataFinal As Date, util As cls_utilitarios) As DataTable
        Return ConsultaMysqlParametros("select m.codigo_cliente,m.fantasia,m.numero_orcamento,m.tipo_produto,m.previsao_compensacao,m.valor_comissao,'SIM' as pago,m.valor_comissao as valor_liberado" &
                                       " from gw_financeiro_comissao m where m.excluido=0 and " & Paga & " and m.codigo_comissao=@p0 and date(m.datageracao_conta) between @p1 and @p2 order by m.datageracao_conta",
                                       consultor, dataInicial.Date, dataFinal.Date)
    End Function

    ' The maintenance contracts of the consultant's customers with the extra value over the contract.
    Public Function ComissaoAdicionaisPorConsultorData(consultor As Long, util As cls_utilitarios) As DataTable
        Return ConsultaMysqlParametros("select codigo_cliente,fantasia,nome_consultor,if(desativado=1,'DESATIVADO','ATIVO') as status,valor,adicional,valor+adicional as saldo from gw_sistema_manutencao" &
                                       " where excluido=0 and codigo_consultor=@p0 and adicional<>0 order by fantasia", consultor)
    End Function

    ' Quotations sold by each consultant, by month.
    Public Function VendaPorConsultorData(dataInicial As Date, dataFinal As Date, util As cls_utilitarios) As DataTable
        Return ConsultaMysqlParametros("select concat(year(data_base),'/',lpad(month(data_base),2,'0')) as `Ano/Mês`,codigo_vendedor as codigo,nome_vendedor as `Consultor`,count(distinct numero_orcamento) as `Qtd`," &
                                       "sum(total_geral) as `Valor`,month(data_base) as mes,year(data_base) as ano from gw_orcamento where excluido=0 and data_base between @p0 and @p1" &
                                       " group by year(data_base),month(data_base),codigo_vendedor,nome_vendedor order by ano,mes", dataInicial.Date, dataFinal.Date)
    End Function

    ' Customers coming in (contracts registered) and going out (contracts deactivated) by month, with their values.
    Public Function AnaliseEntradaSaidaCliente(dataInicial As Date, dataFinal As Date, util As cls_utilitarios) As DataTable
        Return ConsultaMysqlParametros("select concat(ano,'/',lpad(mes,2,'0')) as `Ano/Mês`,sum(entrada) as `Entrada`,sum(saida) as `Saída`,sum(entrada)-sum(saida) as `Saldo`," &
            "sum(valor_entrada) as `Valor Entrada`,sum(valor_saida) as `Valor Sáída`,sum(valor_entrada)-sum(valor_saida) as `Saldo Financeiro`,mes,ano from (" &
            "select month(data_cadastro) as mes,year(data_cadastro) as ano,1 as entrada,0 as saida,valor as valor_entrada,0 as valor_saida from gw_sistema_manutencao where excluido=0 and data_cadastro between @p0 and @p1" &
            " union all select month(datahora),year(datahora),0,1,0,valor from gw_sistema_manutencao where excluido=0 and desativado=1 and date(datahora) between @p0 and @p1) m group by ano,mes order by ano,mes",
            dataInicial.Date, dataFinal.Date)
    End Function

    ' Contracts deactivated between the dates.
    Public Function AnalisaClientesDesativados(dataInicial As Date, dataFinal As Date) As DataTable
        Return ConsultaMysqlParametros("select codigo_cliente,fantasia,razao,nome_consultor,data_cadastro,datahora,valor,if(valor>=100,'A',if(valor>=50,'B','C')) as classificacao," &
                                       "concat(lpad(month(datahora),2,'0'),'/',year(datahora)) as anoMes,month(datahora) as mes,year(datahora) as ano,motivo_desativado from gw_sistema_manutencao" &
                                       " where excluido=0 and desativado=1 and date(datahora) between @p0 and @p1 order by datahora", dataInicial.Date, dataFinal.Date)
    End Function

    ' The consultant's maintenance accounts with the commission expected on them and what was paid.
    Public Function AnalisaComissaoConsultor(consultor As Long, util As cls_utilitarios) As DataTable
        Return AnaliseComissao(consultor, False)
    End Function

    Public Function AnalisaComissaoPagasConsultor(consultor As Long, util As cls_utilitarios) As DataTable
        Return AnaliseComissao(consultor, True)
    End Function

    Private Function AnaliseComissao(consultor As Long, somentePagas As Boolean) As DataTable
        Return ConsultaMysqlParametros("select c.id as `Nº Conta`,s.codigo_cliente as `Codigo`,s.fantasia as `Fantasia`,s.razao as `Razao`,c.data_emissao as `Data`,if(s.desativado=1,'DESATIVADO','ATIVO') as `Tipo`," &
            "c.liquido as `Valor Manutenção`,ifnull(sum(m.valor_comissao),0) as `Comissão Esperada`,ifnull(sum(if(m.status_pagamento_vendedor='PAGO',m.valor_comissao,0)),0) as `Comissão Paga`," &
            "s.adicional as `Adicional Pago`,if(s.adicional>0,s.adicional,0) as `Adicional Paga (+)`,if(s.adicional<0,-s.adicional,0) as `Adicional Paga (-)`," &
            "ifnull(sum(if(m.status_pagamento_vendedor='PAGO',m.valor_comissao,0)),0)+s.adicional as `Comissão Final`,ifnull(sum(if(m.status_pagamento_vendedor='PAGO',0,m.valor_comissao)),0) as `Comissão Pendente`" &
            " from gw_sistema_manutencao s join gw_financeiro_contas c on c.excluido=0 and c.manutencao_gw=1 and c.codigo_credordevedor=s.codigo_cliente" &
            " left join gw_financeiro_comissao m on m.excluido=0 and m.numero_conta=c.id where s.excluido=0 and s.codigo_consultor=@p0" & If(somentePagas, " and c.compensado=1", "") &
            " group by c.id,s.codigo_cliente,s.fantasia,s.razao,c.data_emissao,s.desativado,c.liquido,s.adicional order by s.fantasia,c.id", consultor)
    End Function

    ' Commissions paid on accounts of customers whose contract is now deactivated.
    Public Function ChecagemComissoesPagasClienteDesativado() As DataTable
        Return ConsultaMysqlParametros("select m.codigo_comissao as `Código Consultor`,m.nome_comissao as `Nome Consultor`,m.codigo_cliente as `Código Cliente`,s.fantasia as `Fantasia`,s.razao as `Razão`," &
            "m.numero_conta as `Nº Conta`,s.datahora as `Data Desativacao`,m.datageracao_conta as `Data Pagamento`,m.valor_comissao as `Valor Comissão` from gw_financeiro_comissao m" &
            " join gw_sistema_manutencao s on s.codigo_cliente=m.codigo_cliente and s.excluido=0 and s.desativado=1 where m.excluido=0 and m.status_pagamento_vendedor='PAGO' and m.datageracao_conta>s.datahora order by m.nome_comissao")
    End Function

    ' Removes the unpaid maintenance accounts of customers whose contract is deactivated.
    Public Sub ChecagemClientesDesativadosFaturamento()
        ConsultaMysqlParametros("update gw_financeiro_contas c join gw_sistema_manutencao s on s.codigo_cliente=c.codigo_credordevedor and s.excluido=0 and s.desativado=1" &
                                " set c.excluido=1,c.motivo_exclusao='CLIENTE DESATIVADO',c.datahora_excluido=now() where c.excluido=0 and c.compensado=0 and c.manutencao_gw=1")
    End Sub

    ' Takes the customer off the monthly billing.
    Public Sub MsExcluiCliente()
        ConsultaMysqlParametros("update gw_sistema_manutencao set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where excluido=0 and codigo_cliente=@p0",
                                CredorDevedor.CodigoCredorDevedor, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    ' One maintenance account (and its slip) per active contract due between the days, this month or the next; the accounts made.
    Public Function MsGeraBoletosManutencao(util As cls_utilitarios) As DataTable
        Dim mes As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(If(ProximoMes, 1, 0))
        Dim geradas As New DataTable
        For Each c As String In {"Nº Conta", "Código", "Fantasia", "Razão", "Valor", "Emissão", "Vencimento", "Email"}
            geradas.Columns.Add(c)
        Next
        Dim contratos As DataTable = ConsultaMysqlParametros("select s.*,ifnull(l.email,'') as email from gw_sistema_manutencao s left join gw_clientes l on l.id=s.codigo_cliente and l.excluido=0" &
            " where s.excluido=0 and s.desativado=0 and s.dia_vencimento between @p0 and @p1 and not exists(select id from gw_financeiro_contas c where c.excluido=0 and c.manutencao_gw=1" &
            " and c.codigo_credordevedor=s.codigo_cliente and year(c.data_vencimento)=@p2 and month(c.data_vencimento)=@p3)", DiaInicialCobranca, DiaFinalCobranca, mes.Year, mes.Month)
        For i As Integer = 0 To contratos.Rows.Count - 1
            Dim r As DataRow = contratos.Rows(i)
            If Not IsNothing(util) Then util.BarraProgressoEditaValor(contratos.Rows.Count, i + 1, "Gerando contas aguarde...")
            DadosGerais.IdConta = ""
            DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
            DadosGerais.ManutencaoGw = "1"
            CredorDevedor.SetorCadastro = SetorCadastro.CLIENTES
            CredorDevedor.CodigoCredorDevedor = r("codigo_cliente").ToString
            CredorDevedor.Fantasia = r("fantasia").ToString
            CredorDevedor.RazaoSocial = r("razao").ToString
            CredorDevedor.PlanoConta1 = r("plano_conta1").ToString
            CredorDevedor.PlanoConta2 = r("plano_conta2").ToString
            CredorDevedor.PlanoConta3 = r("plano_conta3").ToString
            CredorDevedor.PlanoConta4 = r("plano_conta4").ToString
            Valores.FormaPagamento = r("forma_pagamento").ToString
            Valores.tipoPagamento = r("forma_pagamento_tipo").ToString
            DadosBanco.CodigoBanco = r("banco_codigo").ToString
            DadosBanco.NomeBanco = r("banco").ToString
            Valores.ValorBruto = If(IsNumeric(r("valor")), CDbl(r("valor")), 0) + If(IsNumeric(r("adicional")), CDbl(r("adicional")), 0)
            Valores.ValorLiquido = Valores.ValorBruto
            Datas.DataEmissao = Date.Today.ToShortDateString
            Datas.DataVencimento = mes.AddDays(Math.Min(CInt(Val(r("dia_vencimento").ToString)), Date.DaysInMonth(mes.Year, mes.Month)) - 1).ToShortDateString
            GravaConta()
            geradas.Rows.Add(DadosGerais.IdConta, CredorDevedor.CodigoCredorDevedor, CredorDevedor.Fantasia, CredorDevedor.RazaoSocial, Valores.ValorLiquido, Datas.DataEmissao, Datas.DataVencimento, r("email"))
        Next
        Return geradas
    End Function

    Public Sub BoletoGeracao()
        BoletoGeracao(False, Nothing)
    End Sub

    ' Writes the slip of the account (Boleto.NumeroConta, else the account just saved) to TempImg\<account>.pdf and keeps its path
    ' in Boleto.CaminhoBoleto; opens it when asked.
    Public Sub BoletoGeracao(abrir As Boolean, util As cls_utilitarios)
        Dim conta As String = If(Texto(Boleto.NumeroConta) <> "", Boleto.NumeroConta, DadosGerais.IdConta)
        Dim t As DataTable = ConsultaMysqlParametros("select c.*,ifnull(k.codigo_carteira,'') as codigo_carteira,ifnull(k.codigo_cedente,'') as codigo_cedente,ifnull(b.agencia,'') as agencia," &
            "ifnull(b.conta,'') as conta_banco from gw_financeiro_contas c left join gw_banco b on b.id=c.id_banco left join gw_banco_carteira k on k.excluido=0 and k.idloja=c.idloja and k.descricao_carteira=c.carteira" &
            " where c.idloja=@p0 and c.id=@p1", DadosGerais.IdLojaCadastro, conta)
        Boleto.CaminhoBoleto = ""
        If t.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = t.Rows(0)
        Dim pasta As String = Application.StartupPath & "\TempImg\"
        IO.Directory.CreateDirectory(pasta)
        Dim documento As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4)
        Using arquivo As New IO.FileStream(pasta & conta & ".pdf", IO.FileMode.Create)
            iTextSharp.text.pdf.PdfWriter.GetInstance(documento, arquivo)
            documento.Open()
            For Each linha As String In {"BOLETO - " & r("banco").ToString, "Beneficiário: " & NomeFantasia, "Agência/Código do beneficiário: " & r("agencia").ToString & " / " & r("codigo_cedente").ToString,
                                         "Carteira: " & r("codigo_carteira").ToString & "   Nosso número: " & conta, "Pagador: " & r("nome_fantasia").ToString & " - " & r("sobrenome_razao").ToString,
                                         "Emissão: " & CDate(r("data_emissao")).ToShortDateString & "   Vencimento: " & CDate(r("data_vencimento")).ToShortDateString,
                                         "Valor do documento: " & FormatNumber(r("liquido"), 2), r("boleto_instrucao1").ToString, r("boleto_instrucao2").ToString, r("obs").ToString}
                documento.Add(New iTextSharp.text.Paragraph(linha))
            Next
            documento.Close()
        End Using
        Boleto.CaminhoBoleto = pasta & conta & ".pdf"
        If abrir Then Process.Start(Boleto.CaminhoBoleto)
    End Sub
End Class
