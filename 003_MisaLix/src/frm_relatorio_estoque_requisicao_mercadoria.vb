''' <summary>
''' Goods requisitions report: the finished requisitions of the stores ticked in the period, one
''' line per product with its type (exit to another sector, consumption, loss), the sectors, the
''' quantity and its cost; all types or one.
''' </summary>
Public Class frm_relatorio_estoque_requisicao_mercadoria
    Inherits frm_relatorio_estoque_periodo

    Public Sub New()
        MyBase.New("Relatório de Requisição de Mercadoria", True, New String() {"TODAS", "SAIDA", "CONSUMO", "PERDA"}, "Tipo")
    End Sub

    Protected Overrides Function CarregaRelatorio(ByVal lojas As List(Of Object), ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal opcao As String) As DataTable
        Dim parametros As New List(Of Object) From {dataInicial, dataFinal}
        parametros.AddRange(lojas)
        Dim tipo As String = ""
        If opcao <> "" AndAlso opcao <> "TODAS" Then
            tipo = " and r.tipo_operacao=@p" & (parametros.Count)
            parametros.Add(opcao)
        End If
        Return ConsultaMysqlParametros(
            "select r.numero_requisicao as 'Nº Requisição',r.data_base as Data,coalesce(e.fantasia,r.idloja) as Loja,r.tipo_operacao as Tipo,r.setor_origem as 'Setor Saída'," &
            "if(r.tipo_operacao='SAIDA',r.setor_destino,r.setor_consumo) as 'Setor Destino',r.codigo_produto as 'Código',r.descricao_produto as 'Descrição',r.qtd_informada as Qtd," &
            "if(r.unidade_selecionada=0,r.unidade,r.und_venda) as Und,r.preco_compra as 'Preço Compra',r.qtd_informada*r.preco_compra as Total,r.nome_operador as Operador,r.nome_operadorsolicitante as Solicitante " &
            "from gw_requisicaolancamento r left join gw_empresasatende e on e.idloja=r.idloja " &
            "where r.excluido=0 and r.finalizado=1 and r.data_base>=@p0 and r.data_base<=@p1 and " & FiltroLojas("r.idloja", lojas, 2) & tipo &
            " order by r.data_base,r.numero_requisicao,r.descricao_produto", parametros.ToArray)
    End Function

End Class
