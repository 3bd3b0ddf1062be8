''' <summary>
''' Production report: the finished productions of the stores ticked in the period; the products
''' made (with quantity and sectors) or the inputs they consumed (with cost).
''' </summary>
Public Class frm_relatorio_estoque_producao
    Inherits frm_relatorio_estoque_periodo

    Public Sub New()
        MyBase.New("Relatório de Produção", True, New String() {"PRODUTOS PRODUZIDOS", "INSUMOS CONSUMIDOS"}, "Listar")
    End Sub

    Protected Overrides Function CarregaRelatorio(ByVal lojas As List(Of Object), ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal opcao As String) As DataTable
        Dim parametros As New List(Of Object) From {dataInicial, dataFinal}
        parametros.AddRange(lojas)
        If opcao = "INSUMOS CONSUMIDOS" Then
            Return ConsultaMysqlParametros(
                "select i.numero_producao as 'Nº Produção',i.data_base as Data,coalesce(e.fantasia,i.idloja) as Loja,i.codigo_produto_principal as 'Produto Produzido',i.codigo_produto as 'Código'," &
                "i.descricao_produto as 'Descrição',i.qtd as Qtd,i.und as Und,i.unitario as 'Custo Unitário',i.custo as 'Custo Total',i.setor_origem as 'Setor Saída',i.nome_operador as Operador " &
                "from gw_estoque_producaoinsumos i left join gw_empresasatende e on e.idloja=i.idloja " &
                "where i.finalizado=1 and i.data_base>=@p0 and i.data_base<=@p1 and " & FiltroLojas("i.idloja", lojas, 2) &
                " order by i.data_base,i.numero_producao,i.descricao_produto", parametros.ToArray)
        End If
        Return ConsultaMysqlParametros(
            "select p.numero_producao as 'Nº Produção',p.data_base as Data,coalesce(e.fantasia,p.idloja) as Loja,p.codigo_produto as 'Código',p.descricao_produto as 'Descrição'," &
            "p.qtd as Qtd,p.und as Und,p.setor_origem as 'Setor Saída',p.setor_destino as 'Setor Entrada',p.validade as Validade,p.nome_operador as Operador " &
            "from gw_estoque_producao p left join gw_empresasatende e on e.idloja=p.idloja " &
            "where p.excluido=0 and p.finalizado=1 and p.data_base>=@p0 and p.data_base<=@p1 and " & FiltroLojas("p.idloja", lojas, 2) &
            " order by p.data_base,p.numero_producao,p.descricao_produto", parametros.ToArray)
    End Function

End Class
