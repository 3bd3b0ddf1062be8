' The accounts report (frm_relatorio_contas): the accounts of the ticked stores in the period by the chosen date, as a
' plain list or grouped by cost centre or by creditor/debtor, and the operator's saved layouts.
Public Class cls_rpt_financeiro_contas
    Public Filtro As New cls_rpt_financeiro_contas_filtro

    Public Function RelatoriosDisponiveis() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Descrição", GetType(String))
        dt.Columns.Add("Status", GetType(String))
        dt.Rows.Add("Listagem de Contas", "Padrão")
        dt.Rows.Add("Listagem Agrupado por Centro de Custo", "Padrão")
        dt.Rows.Add("Listagem Agrupado por Credor/Devedor", "Padrão")
        Dim utilitario As New cls_utilitarios With {.IdlojaCadastro = Filtro.IdLojaCadastro}
        For Each r As DataRow In utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_CONTAS).Rows
            dt.Rows.Add(r("titulo"), "Manual")
        Next
        Return dt
    End Function

    ' The columns the screen's grid lays out: the creditor/debtor second, the date columns, the situation and the exclusion.
    Public Function GeraRelatorio() As DataTable
        If Filtro.DataInicial > Filtro.DataFinal Then Throw New Exception("Data inicial superior a data final,operação cancelada!")
        Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
        Dim data As String = {"data_vencimento", "data_emissao", "data_compesado", "data_lancamento"}(Filtro.DataBaseConta)
        Dim situacao As String
        Select Case Filtro.SituacaoConta
            Case SituacaoConta.PENDENTE : situacao = " and compensado=0"
            Case SituacaoConta.COMPENSADA : situacao = " and compensado=1"
            Case SituacaoConta.VENCIDAS : situacao = " and compensado=0 and data_vencimento<curdate()"
            Case Else : situacao = ""
        End Select
        Dim parametros As New List(Of Object) From {Filtro.SetorFinanceiro.ToString, Filtro.DataInicial.Date, Filtro.DataFinal.Date}
        parametros.AddRange(lojas)
        If Not IsNothing(Filtro.Utilitarios) Then Filtro.Utilitarios.BarraProgressoEditaValor(2, 1, "Carregando contas aguarde...")
        Return ConsultaMysqlParametros("select id as `Nº Ctrl`,nome_fantasia as `" & If(Filtro.SetorFinanceiro = SetorFinanceiro.CREDITO, "Devedor", "Credor") & "`,date(data_emissao) as `Dt.Emissão`," &
            "data_vencimento as `Dt.Vencimento`,if(compensado=1,'PAGA',if(data_vencimento<curdate(),'VENCIDA','PENDENTE')) as `Situação`,data_compesado as `Dt.Compensação`,banco as `Banco`," &
            "concat(forma_pagamento,' ',tipo_pagamento) as `Identificação`,plano1 as `Plano1`,plano2 as `Plano2`,plano3 as `Plano3`,plano4 as `Plano4`,codigo_barras as `Código Barras`," &
            "numero_documento as `Nº Documento`,if(excluido=1,'SIM','NÃO') as `Excluído`,datahora_excluido as `Data Excluído`,if(excluido=1,nome_operador,'') as `Operador Exclusão`," &
            "motivo_exclusao as `Motivo Exclusão`,if(investimento=1,'SIM','NÃO') as `Investimento`,obs as `Observação`,valor_bruto as `Valor Bruto`,desconto as `Desconto`,acrescimo as `Acréscimo`," &
            "liquido as `Líquido` from gw_financeiro_contas where setor_financeiro=@p0 and date(" & data & ") between @p1 and @p2" & situacao &
            If(Filtro.ExibirExcluidos, "", " and excluido=0") & If(Filtro.IncluirContasForaResultado, "", " and nao_incluir=0") &
            " and idloja in (" & String.Join(",", Enumerable.Range(3, lojas.Count).Select(Function(i) "@p" & i)) & ") order by " & data & ",id", parametros.ToArray)
    End Function
End Class
