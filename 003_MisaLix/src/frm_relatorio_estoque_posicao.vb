''' <summary>
''' Stock position report: on the date chosen, the balance of every product in every stock sector
''' of the stores ticked (the newest movement on or before that date), in purchase and sale units
''' with its value; all products, only those with stock, or only those without.
''' </summary>
Public Class frm_relatorio_estoque_posicao
    Inherits frm_relatorio_estoque_periodo

    Public Sub New()
        MyBase.New("Relatório de Posição de Estoque", False, New String() {"TODOS OS PRODUTOS", "SOMENTE COM ESTOQUE", "SOMENTE SEM ESTOQUE"}, "Produtos")
    End Sub

    Protected Overrides Function CarregaRelatorio(ByVal lojas As List(Of Object), ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal opcao As String) As DataTable
        Dim parametros As New List(Of Object) From {dataFinal}
        parametros.AddRange(lojas)
        Dim saldo As String = ""
        If opcao = "SOMENTE COM ESTOQUE" Then saldo = " having max(h.estoque_fator_compra_atual)>0"
        If opcao = "SOMENTE SEM ESTOQUE" Then saldo = " having max(h.estoque_fator_compra_atual)<=0"
        Dim tabela As DataTable = ConsultaMysqlParametros(
            "select coalesce(e.fantasia,h.idloja) as Loja,h.setor_estoque as Setor,h.codigo_produto as 'Código',h.descricao as 'Descrição',h.grupo as Grupo,h.subgrupo as SubGrupo," &
            "h.und_compra as 'Und. Compra',max(h.estoque_fator_compra_atual) as 'Qtd. Compra',h.und_venda as 'Und. Venda',max(h.estoque_fator_venda_atual) as 'Qtd. Venda',max(h.valor_estoque) as 'Valor Estoque' " &
            "from gw_historico_estoque h join (select max(id) as id from gw_historico_estoque where data<=@p0 and " & FiltroLojas("idloja", lojas, 1) & " group by idloja,setor_estoque,codigo_produto) u on u.id=h.id " &
            "left join gw_empresasatende e on e.idloja=h.idloja group by h.id" & saldo & " order by Loja,Setor,h.descricao", parametros.ToArray)
        Return tabela
    End Function

End Class
