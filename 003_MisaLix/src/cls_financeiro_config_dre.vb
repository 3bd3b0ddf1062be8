' Which plans of account (gw_planoreceita/gw_planodespesa, at any of their four levels) make up each configurable line
' of the DRE (gw_financeiro_dre); the DRE report sums the accounts of the plans linked to its lines.
Public Class cls_financeiro_config_dre
    Public Property IdLojaCadastro As String
    Public Property SetorSelecionado As String = ""

    ' The DRE lines the user fills with plans; the others the report computes from sales, costs and the cash.
    Public Shared ReadOnly SetoresConfiguraveis As String() = {"(-)Impostos Sobre a Venda", "(-)Despesas Administrativas", "(-)Despesas Variáveis", "Custos Fixos",
        "(+) Venda de Bens e Direitos do Ativo Não Circulante", "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante", "Imposto Renda e Cssl", "Distribuição de Lucros"}

    ' Revenue plans for the sale of assets, expense plans for every other line.
    Public Function SetorFinanceiroSelecionado() As SetorFinanceiro
        Return If(SetorSelecionado.StartsWith("(+)"), SetorFinanceiro.CREDITO, SetorFinanceiro.DEBITO)
    End Function

    ' The plans linked to the selected line (levels below the one linked stay empty).
    Public Function CarregaInformacoesPlanosCadastradosGeral() As DataTable
        Return ConsultaMysqlParametros("select plano1,plano2,plano3,plano4 from gw_financeiro_dre where excluido=0 and idloja=@p0 and setor_dre=@p1 order by plano1,plano2,plano3,plano4", IdLojaCadastro, SetorSelecionado)
    End Function

    ' The distinct values of a level among the linked plans (Vinculado) or the plans linked to no line (NaoVinculado), under the levels above.
    Public Function CarregaPlanos(nivel As Integer, vinculados As Boolean, ParamArray acima() As String) As DataTable
        Dim tabela As String = If(SetorFinanceiroSelecionado() = SetorFinanceiro.CREDITO, "gw_planoreceita", "gw_planodespesa")
        Dim filtro As String = String.Join("", acima.Select(Function(v, i) " and p.plano" & (i + 1) & "=@p" & (i + 2)))
        Dim parametros As New List(Of Object) From {IdLojaCadastro, SetorSelecionado}
        parametros.AddRange(acima)
        Dim ligado As String = "exists(select id from gw_financeiro_dre d where d.excluido=0 and d.idloja=p.idloja" & If(vinculados, " and d.setor_dre=@p1", "") &
                               String.Join("", Enumerable.Range(1, nivel).Select(Function(n) " and (d.plano" & n & "=p.plano" & n & " or d.plano" & n & "='')")) & ")"
        Return ConsultaMysqlParametros("select p.plano" & nivel & " as `Plano" & nivel & "` from " & tabela & " p where p.excluido=0 and p.idloja=@p0 and p.plano" & nivel & "<>''" & filtro &
                                       " and " & If(vinculados, "", "not ") & ligado & " group by p.plano" & nivel & " order by p.plano" & nivel, parametros.ToArray)
    End Function

    ' Links the plan (as deep as it is given) to the selected line, once.
    Public Sub GravaPlano(plano1 As String, plano2 As String, plano3 As String, plano4 As String)
        If ConsultaMysqlParametros("select id from gw_financeiro_dre where excluido=0 and idloja=@p0 and setor_dre=@p1 and plano1=@p2 and plano2=@p3 and plano3=@p4 and plano4=@p5",
                                   IdLojaCadastro, SetorSelecionado, plano1, plano2, plano3, plano4).Rows.Count > 0 Then Exit Sub
        ConsultaMysqlParametros("insert into gw_financeiro_dre (idloja,setor_dre,setor_financeiro,plano1,plano2,plano3,plano4,codigo_operador,nome_operador,datahora) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,now())",
                                IdLojaCadastro, SetorSelecionado, SetorFinanceiroSelecionado().ToString, plano1, plano2, plano3, plano4, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    ' Unlinks the plan and every link below it from the selected line.
    Public Sub ExcluiPlano(ParamArray planos() As String)
        ConsultaMysqlParametros("update gw_financeiro_dre set excluido=1 where excluido=0 and idloja=@p0 and setor_dre=@p1" & String.Join("", planos.Select(Function(v, i) " and plano" & (i + 1) & "=@p" & (i + 2))),
                                New Object() {IdLojaCadastro, SetorSelecionado}.Concat(planos).ToArray)
    End Sub
End Class
