''' <summary>
''' The products registered in the ticked stores (gw_produto): the items sold, the inputs (stock
''' items not shown for sale) or all of them, with their fiscal data when asked.
''' </summary>
Public Class cls_relatorio_cadProdutosVenda

    Public Filtro As New cls_rpt_financeiro_contas_filtro

    ''' <summary>
    ''' The standard reports (their command is their name) and the operator's saved ones.
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Dim padrao As New List(Of String())
        For Each nome As String In {"Produto de Venda Listagem", "Produto de Venda por Grupo e SubGrupo", "Insumos Listagem", "Insumos por Grupo e SubGrupo", "Todos Listagem", "Todos por Grupo e SubGrupo"}
            padrao.Add({nome, nome})
        Next
        Return cls_rpt_vendas_produtos.ListaRelatorios(Filtro.IdLojaCadastro, SetorRelatorioFavorito.RELATORIO_CADASTRO_PRODUTO, padrao.ToArray)
    End Function

    Public Function GerarRelatorio() As DataTable
        Try
            Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
            Dim tipo As String = ""
            If Filtro.ComandoAgrupamento.StartsWith("Produto de Venda") Then tipo = " and p.nao_visualizar=0"
            If Filtro.ComandoAgrupamento.StartsWith("Insumos") Then tipo = " and p.nao_visualizar=1"
            Dim fiscais As String = If(Filtro.ExibirDadosFiscais, "p.tributo as `Tributo`,p.alicota as `Aliquota`,p.ecf_iat as `Iat`,p.ecf_iptt as `Iptt`,p.grupo_fiscal as `Grupo Nfce/Sat`," &
                                       "p.origem_produto as `Origem da Mercadoria`,p.codigo_ncm as `Ncm`,p.iss_codigo_fiscal_proprio as `Código Iss Federal`,p.codigo_fiscal_servico as `Código Iss Municipal`," &
                                       "p.ean as `Ean`,p.cfop_dentro as `Cfop Dentro`,p.cfop_fora as `Cfop Fora`,p.grupo_fiscal_nfe as `Grupo Nfe`,", "")
            Return ConsultaMysqlParametros("select p.codigo as `Código`,p.descricao as `Descrição`,p.nome_operador as `Operador`,p.datahora as `Data`,p.grupo as `Grupo`,p.subgrupo as `SubGrupo`," &
                                           "p.impressao as `Local Impressão`,p.valor_venda as `V.Unitário`,p.und_venda as `Und`,p.preco_compra as `Preço de Compra`,p.und_compra as `Und Compra`," &
                                           "p.fator_conversao as `Fator`," & fiscais & "e.fantasia as `Empresa` from gw_produto p left join gw_empresasatende e on e.idloja=p.idloja " &
                                           "where (p.excluido=0 or @p0=1) and p.idloja in (" & relatorio_estoque_listagem.ParametrosIn(1, lojas.Count) & ")" & tipo & " order by p.grupo,p.subgrupo,p.descricao",
                                           New Object() {If(Filtro.ExibirExcluidos, 1, 0)}.Concat(lojas).ToArray)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
