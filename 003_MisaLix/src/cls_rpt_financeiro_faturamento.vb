' The billing report (frm_relatorio_fatconciliado): what the ticked stores received in the period, as the registers took
' it (PDV, gw_caixa_detalha) or as the cash reconciliation settled it (CONCILIADO, gw_financeiro_preconciliacao); and the
' payments of one receipt for the receipts report.
Public Class cls_rpt_financeiro_faturamento
    Public Filtro As New cls_rpt_financeiro_contas_filtro
    Public Property IdlojaCadastro As String

    Public Function RelatoriosDisponiveis() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Descrição", GetType(String))
        dt.Columns.Add("Status", GetType(String))
        For Each nome As String In {"Faturamento Listagem", "Faturamento Por Data", "Faturamento Por Ano/Mês", "Faturamento Por Período", "Faturamento Por Forma de Recebimento",
                                    "Faturamento Por Centro de Custo", "Faturamento Por Módulo", "Faturamento Por Nº de Caixa", "Faturamento Por Nº de Fechamento"}
            dt.Rows.Add(nome, "Padrão")
        Next
        Dim utilitario As New cls_utilitarios With {.IdlojaCadastro = Filtro.IdLojaCadastro}
        For Each r As DataRow In utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.FATURAMENTO_RELATORIO).Rows
            dt.Rows.Add(r("titulo"), "Manual")
        Next
        Return dt
    End Function

    Public Function GerarRelatorio() As DataTable
        If Filtro.DataInicial > Filtro.DataFinal Then Throw New Exception("Data inicial superior a data final,operação cancelada!")
        Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
        Dim parametros As New List(Of Object) From {Filtro.DataInicial.Date, Filtro.DataFinal.Date}
        parametros.AddRange(lojas)
        Dim emLojas As String = " and idloja in (" & String.Join(",", Enumerable.Range(2, lojas.Count).Select(Function(i) "@p" & i)) & ")"
        Dim sql As String
        If Filtro.SetorVendaFinanceiro = SetorVendaFinanceiro.PDV Then
            sql = "select numero_fechamento,descricao,tipo,data_base,data_base as data_vencimento,year(data_base) as Ano,month(data_base) as mes,numero_caixa,periodo,plano1 as Plano1," &
                  "plano2 as Plano2,plano3 as Plano3,plano4 as Plano4,valor as `Valor Bruto`,0.0 as Desconto,0.0 as acrescimo,valor as liquido,nome_empresa as Empresa,modulo" &
                  " from gw_caixa_detalha where excluido=0 and data_base between @p0 and @p1" & If(Filtro.ExibirCortesia, "", " and tipo<>'CORTESIA'") & emLojas & " order by data_base,numero_fechamento"
        Else
            sql = "select numero_fechamento,fantasia as descricao,razao as tipo,data_base_abertura as data_base,data_compensacao as data_vencimento,year(data_base_abertura) as Ano," &
                  "month(data_base_abertura) as mes,numero_caixamov as numero_caixa,periodo,plano1 as Plano1,plano2 as Plano2,plano3 as Plano3,plano4 as Plano4,valor_bruto as `Valor Bruto`," &
                  "desconto as Desconto,acrescimo,liquido,nome_empresa as Empresa,'CONCILIADO' as modulo from gw_financeiro_preconciliacao where excluido=0 and credito_debito='CREDITO'" &
                  " and data_base_abertura between @p0 and @p1" & If(Filtro.ExibirCortesia, "", " and razao<>'CORTESIA'") & emLojas & " order by data_base_abertura,numero_fechamento"
        End If
        If Not IsNothing(Filtro.Utilitarios) Then Filtro.Utilitarios.BarraProgressoEditaValor(3, 2, "Carregando faturamento aguarde...")
        Return ConsultaMysqlParametros(sql, parametros.ToArray)
    End Function

    Public Function CarregaInformacaoRecebimento() As DataTable
        Return ConsultaMysqlParametros("select tipo as `Espécie`,descricao as `Forma Pagamento`,valor as `Valor` from gw_caixa_detalha where excluido=0 and idloja=@p0 and numero_pedido=@p1 and numero_fechamento=@p2",
                                       Filtro.IdLojaCadastro, Filtro.NumeroPedido, Filtro.NumeroAbertura)
    End Function
End Class
