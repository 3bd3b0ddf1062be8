''' <summary>
''' The production report's items: the products one production made (gw_estoque_producao), each
''' with the inputs' cost.
''' </summary>
Public Class cls_relatorio_producao

    Public Property idloja As String
    Public Property numero_producao As String

    Public Function CarregaItensProducaoRelatorio() As DataTable
        Try
            Return ConsultaMysqlParametros("select p.codigo_produto, p.descricao_produto, p.qtd, p.und, p.setor_origem, p.setor_destino, p.validade, " &
                                           "(select coalesce(sum(i.custo),0) from gw_estoque_producaoinsumos i where i.idloja=p.idloja and i.numero_producao=p.numero_producao and i.codigo_produto_principal=p.codigo_produto) as custo " &
                                           "from gw_estoque_producao p where p.excluido=0 and p.idloja=@p0 and p.numero_producao=@p1 order by p.descricao_produto", idloja, numero_producao)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
