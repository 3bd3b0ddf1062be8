''' <summary>
''' The sales of the point of sale (gw_produto_mov, gw_recebimento_mov) as the reports, the dashboard,
''' the DRE, the reconciliation and the commissions read them: products sold grouped by the chosen
''' command, the average cover, the products not sold, the monthly sums and one order's customer.
''' </summary>
Public Class cls_rpt_vendas_produtos

    Public Filtro As New cls_rpt_financeiro_contas_filtro

    Public Property IdLojaCadastro As Double
    Public Property DataInicial As Date
    Public Property DataFinal As Date
    Public Property CodigoVendedor As String
    ''' <summary>
    ''' Kept with the period for the DRE; the sales are those of the period whatever its value.
    ''' </summary>
    Public Property ContasCompensada As Boolean
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property TelefoneCliente As String

    ''' <summary>
    ''' The reports of products sold (Comando: the columns added to the grouping by product) and the
    ''' operator's saved ones.
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Return ListaRelatorios(Filtro.IdLojaCadastro, SetorRelatorioFavorito.VENDA_PRODUTOS_VENDIDOS, {"Listagem Abc de Venda", ""}, {"Venda de Produtos por Grupo e SubGrupo", ",grupo,subgrupo"},
                               {"Venda de Produtos por Tabela de Preço", ",delivery_tabela"}, {"Venda de Produtos por Tabela de Preço e Cliente", ",delivery_tabela,codigo_cliente"},
                               {"Venda de Produtos por Período e Módulo", ",modulo,periodo"}, {"Venda de Produtos por Módulo", ",modulo"}, {"Venda de Produtos por Período", ",periodo"},
                               {"Venda de Produtos por Vendedor/Atendente", ",nome_atendente"}, {"Venda de Produtos por Cliente", ",codigo_cliente"}, {"Venda de Produtos por Ano/Mês", ",ano,mes"},
                               {"Venda de Produtos por Dia", ",dia"}, {"Venda de Produtos por Hora", ",hora"}, {"Venda de Produtos pelo Numero de Caixa", ",numero_caixa"},
                               {"Venda de Produtos por Numero de Pedido", ",numero_pedido"}, {"Venda de Produtos por Numero de Fechamento", ",numero_abertura"},
                               {"Venda de Produtos pelo Setor da Empresa", ",setor_venda"}, {"Venda de Produtos pelo Centro de Custo", ",plano1,plano2,plano3,plano4"})
    End Function

    Public Function RelatoriosDisponiveisCouvert() As DataTable
        Return ListaRelatorios(Filtro.IdLojaCadastro, SetorRelatorioFavorito.COUVERT_MEDIO, {"Couvert por Nº Fechamento", "numero_abertura"}, {"Couvert por Caixa", "numero_caixa"}, {"Couvert por Atendente", "nome_atendente"},
                               {"Couvert por Módulo", "modulo"}, {"Couvert por Período", "periodo"}, {"Couvert por Data", "data_base"}, {"Couvert por Data, Módulo e Período", "data_base,modulo,periodo"})
    End Function

    Public Function RelatoriosDisponiveisProdutosNaoVendidos() As DataTable
        Return ListaRelatorios(Filtro.IdLojaCadastro, SetorRelatorioFavorito.PRODUTOS_NAO_VENDIDOS, {"Listagem Abc de Produtos Não Vendidos", "descricao"}, {"Produtos Não Vendidos por Grupo e SubGrupo", "grupo,subgrupo,descricao"},
                               {"Produtos Não Vendidos pelo Centro de Custo", "plano1_vendas,plano2_vendas,plano3_vendas,plano4_vendas,descricao"})
    End Function

    ''' <summary>
    ''' The standard reports (Descrição, Comando) marked "Padrão", then the operator's saved ones marked "Manual".
    ''' </summary>
    Friend Shared Function ListaRelatorios(ByVal idLoja As Object, ByVal setor As SetorRelatorioFavorito, ByVal ParamArray padrao()() As String) As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Descrição", GetType(String))
        tabela.Columns.Add("Status", GetType(String))
        tabela.Columns.Add("Comando", GetType(String))
        For Each relatorio As String() In padrao
            tabela.Rows.Add(relatorio(0), "Padrão", relatorio(1))
        Next
        Dim utilitario As New cls_utilitarios With {.IdlojaCadastro = idLoja}
        For Each favorito As DataRow In utilitario.FavoritoCarregaRelatorios(setor).Rows
            tabela.Rows.Add(favorito("titulo"), "Manual", favorito("comando"))
        Next
        Return tabela
    End Function

    ''' <summary>
    ''' The grouping columns of a report's command; anything but column names is refused.
    ''' </summary>
    Private Function Agrupamento() As String
        Return ComandoValido(Filtro.ComandoAgrupamento)
    End Function

    Friend Shared Function ComandoValido(ByVal comando As String) As String
        If Not System.Text.RegularExpressions.Regex.IsMatch(If(comando, ""), "^[a-z0-9_,]*$") Then Throw New Exception("Relatório inválido,operação cancelada!")
        Return comando
    End Function

    ''' <summary>
    ''' The products sold by the ticked stores in the period, one row per product and grouping value
    ''' (per store too when SepararPorEmpresas), the unit value being the average price or the total
    ''' over the quantity (CalcularPelaMedia). Courtesy orders count only with ExibirCortesia.
    ''' </summary>
    Public Function GerarRelatorio() As DataTable
        Try
            Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
            Dim valores As New List(Of Object) From {Filtro.DataInicial.Date, Filtro.DataFinal.Date, If(Filtro.ExibirCortesia, 1, 0)}
            valores.AddRange(lojas)
            Return ConsultaMysqlParametros("select codigo_produto as `Código`,descricao as `Descrição`,grupo as `Grupo`,subgrupo as `SubGrupo`," &
                                           If(Filtro.CalcularPelaMedia, "avg(unitario)", "sum(total_produto)/if(sum(qtd)=0,1,sum(qtd))") & " as `Valor Unitário`,sum(qtd) as `Qtd`,und_venda as `Und`," &
                                           "codigo_cliente as `Código Cliente`,fantasia as `Nome Cliente`,modulo as `Módulo`,periodo as `Período`,nome_atendente as `Vendedor`,ano as `Ano`,mes as `Mês`,dia as `Dia`," &
                                           "hora as `Hora`,numero_caixa as `Nº Caixa`,numero_abertura as `Nº Fechamento`,numero_pedido as `Nº Pedido`,setor_venda as `Setor Empresa`,plano1 as `Plano1`,plano2 as `Plano2`," &
                                           "plano3 as `Plano3`,plano4 as `Plano4`,sum(subtotal) as `SubTotal`,sum(desconto) as `Desconto`,sum(acrescimo) as `Acréscimo`,sum(servico) as `Serviço`,sum(total_produto) as `Total`," &
                                           "sum(numero_pessoas) as `Nº Pessoas`,sum(total_produto)/if(sum(numero_pessoas)=0,1,sum(numero_pessoas)) as `Couvert Médio`,sum(cortesia) as `Cortesia`," &
                                           "sum(total_produto)-sum(cortesia) as `Líquido`,empresa as `Empresa`,delivery_tabela as `Tabela de Preço` from (" & VendasPeriodo(lojas.Count) & ") as vendas " &
                                           "group by codigo_produto" & Agrupamento() & If(Filtro.SepararPorEmpresas, ",idloja", "") & " order by `Total` desc", valores.ToArray)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The items sold from @p0 to @p1 by the stores @p3..., with the year, month, day, hour, store
    ''' name and courtesy of each; courtesy orders only when @p2 is 1.
    ''' </summary>
    Private Function VendasPeriodo(ByVal quantidadeLojas As Integer) As String
        Return "select m.*,year(m.data_base) as ano,month(m.data_base) as mes,day(m.data_base) as dia,hour(m.datahora_pedido) as hora,e.fantasia as empresa," &
               "if(c.id is null,0,m.total_produto) as cortesia from gw_produto_mov m left join gw_empresasatende e on e.idloja=m.idloja " &
               "left join gw_cortesia c on c.excluido=0 and c.idloja=m.idloja and c.numero_pedido=m.numero_pedido " &
               "where m.excluido=0 and m.data_base between @p0 and @p1 and (@p2=1 or c.id is null) and m.idloja in (" & relatorio_estoque_listagem.ParametrosIn(3, quantidadeLojas) & ")"
    End Function

    ''' <summary>
    ''' One row per order of the ticked stores in the period: sales, people and the average cover.
    ''' </summary>
    Public Function GeraRelatorioCouvert() As DataTable
        Try
            Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
            Dim valores As New List(Of Object) From {Filtro.DataInicial.Date, Filtro.DataFinal.Date, 1}
            valores.AddRange(lojas)
            Agrupamento()
            Return ConsultaMysqlParametros("select modulo as `Módulo`,periodo as `Período`,data_base as `Data`,nome_atendente as `Atendente`,numero_caixa as `Nº Caixa`,numero_abertura as `Nº Fechamento`," &
                                           "sum(total_produto) as `Total Venda`,max(numero_pessoas) as `Qtd Pessoas`,sum(total_produto)/if(max(numero_pessoas)=0,1,max(numero_pessoas)) as `Couvert`,empresa as `Empresa` " &
                                           "from (" & VendasPeriodo(lojas.Count) & ") as vendas group by idloja,numero_abertura,numero_pedido order by data_base,numero_pedido", valores.ToArray)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The products of the ticked stores with no sale in the period, with their last sale, the days
    ''' since, and the stock they hold.
    ''' </summary>
    Public Function GerarRelatorioProdutoNaoVendido() As DataTable
        Try
            Dim lojas As List(Of Object) = Filtro.LojasSelecionadas()
            Dim valores As New List(Of Object) From {Filtro.DataInicial.Date, Filtro.DataFinal.Date}
            valores.AddRange(lojas)
            Return ConsultaMysqlParametros("select p.codigo as `Código`,p.descricao as `Descrição`,p.grupo as `Grupo`,p.subgrupo as `SubGrupo`,p.valor_venda as `Valor Unitário`,p.und_venda as `Und`," &
                                           "p.plano1_vendas as `Plano1`,p.plano2_vendas as `Plano2`,p.plano3_vendas as `Plano3`,p.plano4_vendas as `Plano4`,u.ultima as `Última Venda`,datediff(curdate(),u.ultima) as `Qtd Dias`,0 as `Qtd Vendida`," &
                                           "p.qtd_estoque_fator as `Qtd Estoque Atual`,p.preco_compra as `Preço de Compra`,p.qtd_estoque_fator*p.preco_compra as `Valor Estoque Atual`,e.fantasia as `Empresa` from gw_produto p " &
                                           "left join gw_empresasatende e on e.idloja=p.idloja " &
                                           "left join (select idloja,codigo_produto,max(data_base) as ultima from gw_produto_mov where excluido=0 group by idloja,codigo_produto) u on u.idloja=p.idloja and u.codigo_produto=p.codigo " &
                                           "where p.excluido=0 and p.idloja in (" & relatorio_estoque_listagem.ParametrosIn(2, lojas.Count) & ") and not exists (select id from gw_produto_mov v where v.excluido=0 " &
                                           "and v.idloja=p.idloja and v.codigo_produto=p.codigo and v.data_base between @p0 and @p1) order by " & If(Agrupamento() = "", "descricao", Agrupamento()), valores.ToArray)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every item sold by the store in DataInicial..DataFinal for the dashboard: description, subgroup,
    ''' module, seller and total.
    ''' </summary>
    Public Function GerarInformacoesAlerta() As DataTable
        Try
            Return ConsultaMysqlParametros("select descricao as `Descrição`,subgrupo as `SubGrupo`,modulo as `Módulo`,nome_atendente as `Vendedor`,sum(total_produto) as `Total` from gw_produto_mov " &
                                           "where excluido=0 and idloja=@p0 and data_base between @p1 and @p2 group by codigo_produto,modulo,nome_atendente", IdLojaCadastro, Filtro.DataInicial.Date, Filtro.DataFinal.Date)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The store's sales per month and product: year, month, product, quantity, total and service.
    ''' </summary>
    Public Function CarregaInformacoesVendasAgrupadoAnoMesProduto() As DataTable
        Return SomaMensal("sum(qtd) as qtd,sum(total_produto) as total,sum(servico) as servico,codigo_produto", "gw_produto_mov", ",codigo_produto")
    End Function

    Public Function CarregaInformacoesDescontoAgrupadoAnoMes() As DataTable
        Return SomaMensal("sum(desconto) as total", "gw_recebimento_mov", "")
    End Function

    Public Function CarregaInformacoesCortesiaAgrupadoAnoMes() As DataTable
        Return SomaMensal("sum(cortesia) as total", "gw_recebimento_mov", "")
    End Function

    Private Function SomaMensal(ByVal somas As String, ByVal tabela As String, ByVal agrupamento As String) As DataTable
        Try
            Return ConsultaMysqlParametros("select year(data_base) as ano,month(data_base) as mes," & somas & " from " & tabela & " where excluido=0 and idloja=@p0 and data_base between @p1 and @p2 " &
                                           "group by year(data_base),month(data_base)" & agrupamento & " order by ano,mes", IdLojaCadastro, DataInicial.Date, DataFinal.Date)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The years in which the store sold.
    ''' </summary>
    Public Function CarregaAnosVendas() As DataTable
        Try
            Return ConsultaMysqlParametros("select distinct year(data_base) as ano from gw_recebimento_mov where excluido=0 and idloja=@p0 order by ano desc", IdLojaCadastro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' What the seller (CodigoVendedor) sold in the store in DataInicial..DataFinal.
    ''' </summary>
    Public Function ObterValorVendaVendedor() As Double
        Try
            Dim tabela As DataTable = ConsultaMysqlParametros("select ifnull(sum(total_produto),0) as total from gw_produto_mov where excluido=0 and idloja=@p0 and codigo_atendente=@p1 and data_base between @p2 and @p3",
                                                              IdLojaCadastro, CodigoVendedor, DataInicial.Date, DataFinal.Date)
            Return CDbl(tabela.Rows(0)("total"))
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The customer of the order Filtro.NumeroPedido of the cash session Filtro.NumeroAbertura; empty
    ''' when the order has none (the code Nothing: an empty cell of the reconciliation's numeric column).
    ''' </summary>
    Public Sub ObterDadosCliente()
        Try
            Dim tabela As DataTable = ConsultaMysqlParametros("select codigo_cliente,fantasia,concat(ddd,telefone) as telefone from gw_produto_mov where idloja=@p0 and numero_pedido=@p1 and numero_abertura=@p2 and codigo_cliente>0 limit 1",
                                                              IdLojaCadastro, Filtro.NumeroPedido, Filtro.NumeroAbertura)
            CodigoCliente = Nothing : NomeCliente = "" : TelefoneCliente = ""
            If tabela.Rows.Count > 0 Then
                CodigoCliente = tabela.Rows(0)("codigo_cliente").ToString
                NomeCliente = tabela.Rows(0)("fantasia").ToString
                TelefoneCliente = tabela.Rows(0)("telefone").ToString
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
