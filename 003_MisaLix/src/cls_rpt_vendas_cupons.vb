''' <summary>
''' The coupons (receipts of gw_recebimento_mov) of the chosen stores in a period, each with its
''' products (gw_produto_mov) and payments (gw_caixa_detalha) as the relations "Produtos" and
''' "Recebimento" the coupons grid shows below it.
''' </summary>
Public Class cls_rpt_vendas_cupons

    ''' <summary>The codes of the stores, joined by "|".</summary>
    Public Property IdLojaCadastro As String
    Public Property DataInicial As Date
    Public Property DataFinal As Date
    Public Property UtilitarioBarra As cls_utilitarios
    ''' <summary>The columns the coupons are ordered by.</summary>
    Public Property ComandoAgrupamento As String

    Public Function RelatoriosDisponiveis() As DataTable
        Return cls_rpt_vendas_produtos.ListaRelatorios(IdLojaCadastro, SetorRelatorioFavorito.CUPONS_DE_VENDAS, {"Listagem de Cupons", "datahora"},
                                                       {"Cupom por Data, Módulo e Período", "data_base,modulo,periodo"}, {"Cupom por Caixa", "numero_caixa"}, {"Cupom por Nº Fechamento", "numero_abertura"})
    End Function

    Public Function GeraRelatorio() As DataTable
        Try
            Dim lojas As String() = Split(IdLojaCadastro, "|")
            Dim valores As New List(Of Object) From {DataInicial.Date, DataFinal.Date}
            valores.AddRange(lojas)
            Dim filtro As String = "m.data_base between @p0 and @p1 and m.idloja in (" & relatorio_estoque_listagem.ParametrosIn(2, lojas.Length) & ")"
            Dim dados As New DataSet
            If Not IsNothing(UtilitarioBarra) Then UtilitarioBarra.BarraProgressoEditaValor(3, 1, "Carregando cupons aguarde...")
            Dim cupons As DataTable = ConsultaMysqlParametros("select m.cupom as `N° Cupom`,m.numero_pedido as `N° Pedido`,m.datahora as `Data Operação`,m.data_base as `Data Base`,m.numero_caixa as `Nº Caixa`," &
                "m.numero_abertura as `Nº Fechamento`,m.cpf as `Cpf/Cnpj`,m.dinheiro as `Dinheiro`,m.cheque as `Cheque`,m.cartao as `Cartão`,m.ticket as `Ticket`,m.cortesia as `Cortesia`,m.pendura as `Pendura`," &
                "m.total_produto as `Total Produto`,m.servico as `Total Serviço`,m.desconto as `Total Desconto`,0 as `Total Acréscimo`,m.liquido as `Líquido Produto`,m.total_recebimento as `Total Recebimento`," &
                "m.troco as `Troco`,(select ifnull(sum(r.valor),0) from gw_controle_repique r where r.excluido=0 and r.idloja=m.idloja and r.numero_pedido=m.numero_pedido) as `Repique`," &
                "m.periodo as `Período`,m.modulo as `Módulo`,m.numero_controle_delivery as `Nº Ctrl`,if(m.mesa>0,m.mesa,'') as `Agrupamento`,m.nome_entregador as `Nome Entregador`," &
                "m.codigo_cliente as `Código Cliente`,m.nome_cliente as `Nome Cliente`,'' as `Telefone`,if(m.excluido=1,'SIM','NÃO') as `Excluído`,m.datahora_excluido as `Data exclusão`," &
                "m.nome_gerente as `Gerente`,m.motivo as `Motivo`,e.fantasia as `Empresa`,m.idloja as `Código Empresa`,m.status_ecf as `Status Emissor`,m.coo_ecf as `Coo Emissor` " &
                "from gw_recebimento_mov m left join gw_empresasatende e on e.idloja=m.idloja where " & filtro & " order by m." & Replace(cls_rpt_vendas_produtos.ComandoValido(If(ComandoAgrupamento = "", "datahora", ComandoAgrupamento)), ",", ",m."), valores.ToArray)
            cupons.TableName = "Cupons"
            If Not IsNothing(UtilitarioBarra) Then UtilitarioBarra.BarraProgressoEditaValor(3, 2, "Carregando produtos aguarde...")
            Dim produtos As DataTable = ConsultaMysqlParametros("select m.numero_pedido as `Nº Pedido`,m.codigo_produto as `Código`,m.descricao as `Descrição`,m.unitario as `V.Unitário`,m.qtd as `Qtd`," &
                "m.und_venda as `Und`,m.subtotal as `Subtotal`,m.desconto as `Desconto`,m.acrescimo as `Acréscimo`,m.total_produto as `Total`,e.fantasia as `Empresa`,m.idloja as `Código Empresa` " &
                "from gw_produto_mov m left join gw_empresasatende e on e.idloja=m.idloja where " & filtro & " order by m.id", valores.ToArray)
            produtos.TableName = "Produtos"
            If Not IsNothing(UtilitarioBarra) Then UtilitarioBarra.BarraProgressoEditaValor(3, 3, "Carregando recebimentos aguarde...")
            Dim recebimentos As DataTable = ConsultaMysqlParametros("select m.numero_pedido as `Nº Pedido`,m.descricao as `Forma Pagamento`,m.tipo as `Espécie`,m.valor as `Valor`,e.fantasia as `Empresa`," &
                "m.idloja as `Código Empresa` from gw_caixa_detalha m left join gw_empresasatende e on e.idloja=m.idloja where m.excluido=0 and " & filtro & " order by m.id", valores.ToArray)
            recebimentos.TableName = "Recebimento"
            dados.Tables.AddRange({cupons, produtos, recebimentos})
            For Each filha As DataTable In {produtos, recebimentos}
                dados.Relations.Add(filha.TableName, {cupons.Columns("N° Pedido"), cupons.Columns("Código Empresa")}, {filha.Columns("Nº Pedido"), filha.Columns("Código Empresa")}, False)
            Next
            Return cupons
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
