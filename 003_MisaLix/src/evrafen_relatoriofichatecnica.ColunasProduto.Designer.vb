Partial Public Class evrafen_relatoriofichatecnica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class gw_produtoDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_produtoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncodigo = New Global.System.Data.DataColumn("codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo)
            Me.columndescricao = New Global.System.Data.DataColumn("descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao)
            Me.columngrupo = New Global.System.Data.DataColumn("grupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo)
            Me.columnsubgrupo = New Global.System.Data.DataColumn("subgrupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubgrupo)
            Me.columnvalor_venda = New Global.System.Data.DataColumn("valor_venda", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor_venda)
            Me.columnund_venda = New Global.System.Data.DataColumn("und_venda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnund_venda)
            Me.columntributo = New Global.System.Data.DataColumn("tributo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntributo)
            Me.columnalicota = New Global.System.Data.DataColumn("alicota", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnalicota)
            Me.columnimpressao = New Global.System.Data.DataColumn("impressao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimpressao)
            Me.columnidloja = New Global.System.Data.DataColumn("idloja", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidloja)
            Me.columnnumero_caixa = New Global.System.Data.DataColumn("numero_caixa", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumero_caixa)
            Me.columndatahora = New Global.System.Data.DataColumn("datahora", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatahora)
            Me.columnexcluido = New Global.System.Data.DataColumn("excluido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexcluido)
            Me.columncodigo_operador = New Global.System.Data.DataColumn("codigo_operador", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_operador)
            Me.columnnome_operador = New Global.System.Data.DataColumn("nome_operador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_operador)
            Me.columntempo = New Global.System.Data.DataColumn("tempo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntempo)
            Me.columnmontagem = New Global.System.Data.DataColumn("montagem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmontagem)
            Me.columnobs_produto = New Global.System.Data.DataColumn("obs_produto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobs_produto)
            Me.columncaminho_img = New Global.System.Data.DataColumn("caminho_img", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaminho_img)
            Me.columnloja_virtual = New Global.System.Data.DataColumn("loja_virtual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloja_virtual)
            Me.columnpizza = New Global.System.Data.DataColumn("pizza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpizza)
            Me.columnborda = New Global.System.Data.DataColumn("borda", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnborda)
            Me.columnmeio = New Global.System.Data.DataColumn("meio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmeio)
            Me.columnterco = New Global.System.Data.DataColumn("terco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnterco)
            Me.columnquarto = New Global.System.Data.DataColumn("quarto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquarto)
            Me.columnfina = New Global.System.Data.DataColumn("fina", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfina)
            Me.columnmedia = New Global.System.Data.DataColumn("media", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmedia)
            Me.columngrossa = New Global.System.Data.DataColumn("grossa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrossa)
            Me.columncombo = New Global.System.Data.DataColumn("combo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncombo)
            Me.columnatualizado = New Global.System.Data.DataColumn("atualizado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnatualizado)
            Me.columncodigo_ncm = New Global.System.Data.DataColumn("codigo_ncm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_ncm)
            Me.columnean = New Global.System.Data.DataColumn("ean", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnean)
            Me.columncfop = New Global.System.Data.DataColumn("cfop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfop)
            Me.columnpreco_compra = New Global.System.Data.DataColumn("preco_compra", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpreco_compra)
            Me.columnund_compra = New Global.System.Data.DataColumn("und_compra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnund_compra)
            Me.columnfator_conversao = New Global.System.Data.DataColumn("fator_conversao", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfator_conversao)
            Me.columnnao_visualizar = New Global.System.Data.DataColumn("nao_visualizar", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnao_visualizar)
            Me.columnqtd_estoque_bruta = New Global.System.Data.DataColumn("qtd_estoque_bruta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd_estoque_bruta)
            Me.columnqtd_estoque_fator = New Global.System.Data.DataColumn("qtd_estoque_fator", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd_estoque_fator)
            Me.columnqtd_estoque_minima = New Global.System.Data.DataColumn("qtd_estoque_minima", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd_estoque_minima)
            Me.columnplano1_compras = New Global.System.Data.DataColumn("plano1_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano1_compras)
            Me.columnplano2_compras = New Global.System.Data.DataColumn("plano2_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano2_compras)
            Me.columnplano3_compras = New Global.System.Data.DataColumn("plano3_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano3_compras)
            Me.columnplano4_compras = New Global.System.Data.DataColumn("plano4_compras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano4_compras)
            Me.columnplano1_vendas = New Global.System.Data.DataColumn("plano1_vendas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano1_vendas)
            Me.columnplano2_vendas = New Global.System.Data.DataColumn("plano2_vendas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano2_vendas)
            Me.columnplano3_vendas = New Global.System.Data.DataColumn("plano3_vendas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano3_vendas)
            Me.columnplano4_vendas = New Global.System.Data.DataColumn("plano4_vendas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplano4_vendas)
            Me.columncod_fornecedor = New Global.System.Data.DataColumn("cod_fornecedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_fornecedor)
            Me.columnproducao = New Global.System.Data.DataColumn("producao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproducao)
            Me.columnmedia_undcompra = New Global.System.Data.DataColumn("media_undcompra", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmedia_undcompra)
            Me.columnmedia_undvenda = New Global.System.Data.DataColumn("media_undvenda", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmedia_undvenda)
            Me.columnservico = New Global.System.Data.DataColumn("servico", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservico)
            Me.columnsoftware_gw = New Global.System.Data.DataColumn("software_gw", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsoftware_gw)
            Me.columnservico_gw = New Global.System.Data.DataColumn("servico_gw", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservico_gw)
            Me.columnecf_iat = New Global.System.Data.DataColumn("ecf_iat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnecf_iat)
            Me.columnecf_iptt = New Global.System.Data.DataColumn("ecf_iptt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnecf_iptt)
            Me.columngw_mod_mesa = New Global.System.Data.DataColumn("gw_mod_mesa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_mesa)
            Me.columngw_qtd_mesa = New Global.System.Data.DataColumn("gw_qtd_mesa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_mesa)
            Me.columngw_mod_cartao = New Global.System.Data.DataColumn("gw_mod_cartao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_cartao)
            Me.columngw_qtd_cartao = New Global.System.Data.DataColumn("gw_qtd_cartao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_cartao)
            Me.columngw_mod_delivery = New Global.System.Data.DataColumn("gw_mod_delivery", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_delivery)
            Me.columngw_qtd_delivery = New Global.System.Data.DataColumn("gw_qtd_delivery", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_delivery)
            Me.columngw_mod_balcao = New Global.System.Data.DataColumn("gw_mod_balcao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_balcao)
            Me.columngw_qtd_balcao = New Global.System.Data.DataColumn("gw_qtd_balcao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_balcao)
            Me.columngw_mod_mt = New Global.System.Data.DataColumn("gw_mod_mt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_mt)
            Me.columngw_qtd_mt = New Global.System.Data.DataColumn("gw_qtd_mt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_mt)
            Me.columngw_mod_tablet = New Global.System.Data.DataColumn("gw_mod_tablet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_tablet)
            Me.columngw_qtd_tablet = New Global.System.Data.DataColumn("gw_qtd_tablet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_tablet)
            Me.columngw_mod_poswifi = New Global.System.Data.DataColumn("gw_mod_poswifi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_poswifi)
            Me.columngw_qtd_poswifi = New Global.System.Data.DataColumn("gw_qtd_poswifi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_poswifi)
            Me.columngw_mod_gerpedido = New Global.System.Data.DataColumn("gw_mod_gerpedido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_gerpedido)
            Me.columngw_qtd_gerpedido = New Global.System.Data.DataColumn("gw_qtd_gerpedido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_gerpedido)
            Me.columngw_mod_gestolight = New Global.System.Data.DataColumn("gw_mod_gestolight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_gestolight)
            Me.columngw_qtd_gestolight = New Global.System.Data.DataColumn("gw_qtd_gestolight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_gestolight)
            Me.columngw_mod_gestofull = New Global.System.Data.DataColumn("gw_mod_gestofull", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_gestofull)
            Me.columngw_qtd_gestofull = New Global.System.Data.DataColumn("gw_qtd_gestofull", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_gestofull)
            Me.columngw_mod_orcamento = New Global.System.Data.DataColumn("gw_mod_orcamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_orcamento)
            Me.columngw_qtd_orcamento = New Global.System.Data.DataColumn("gw_qtd_orcamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_orcamento)
            Me.columngw_mod_suporte = New Global.System.Data.DataColumn("gw_mod_suporte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_suporte)
            Me.columngw_qtd_suporte = New Global.System.Data.DataColumn("gw_qtd_suporte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_suporte)
            Me.columngw_mod_reserva = New Global.System.Data.DataColumn("gw_mod_reserva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_reserva)
            Me.columngw_qtd_reserva = New Global.System.Data.DataColumn("gw_qtd_reserva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_reserva)
            Me.columngw_mod_multempresa = New Global.System.Data.DataColumn("gw_mod_multempresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_multempresa)
            Me.columngw_qtd_multempresa = New Global.System.Data.DataColumn("gw_qtd_multempresa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_multempresa)
            Me.columngw_mod_mesalancamento = New Global.System.Data.DataColumn("gw_mod_mesalancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_mesalancamento)
            Me.columngw_qtd_mesalancamento = New Global.System.Data.DataColumn("gw_qtd_mesalancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_mesalancamento)
            Me.columngw_mod_cartaolancamento = New Global.System.Data.DataColumn("gw_mod_cartaolancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_cartaolancamento)
            Me.columngw_qtd_cartaolancamento = New Global.System.Data.DataColumn("gw_qtd_cartaolancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_cartaolancamento)
            Me.columngw_mod_deliverylancamento = New Global.System.Data.DataColumn("gw_mod_deliverylancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_deliverylancamento)
            Me.columngw_qtd_deliverylancamento = New Global.System.Data.DataColumn("gw_qtd_deliverylancamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_deliverylancamento)
            Me.columngw_mod_consultapreco = New Global.System.Data.DataColumn("gw_mod_consultapreco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_consultapreco)
            Me.columngw_qtd_consultapreco = New Global.System.Data.DataColumn("gw_qtd_consultapreco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_consultapreco)
            Me.columngw_ser_instalacao = New Global.System.Data.DataColumn("gw_ser_instalacao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_ser_instalacao)
            Me.columngw_per_instalacaotecnico = New Global.System.Data.DataColumn("gw_per_instalacaotecnico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_instalacaotecnico)
            Me.columngw_per_instalacaoconsultor = New Global.System.Data.DataColumn("gw_per_instalacaoconsultor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_instalacaoconsultor)
            Me.columngw_per_instalacaodemais = New Global.System.Data.DataColumn("gw_per_instalacaodemais", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_instalacaodemais)
            Me.columngw_ser_treinamento = New Global.System.Data.DataColumn("gw_ser_treinamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_ser_treinamento)
            Me.columngw_per_treinamentotecnico = New Global.System.Data.DataColumn("gw_per_treinamentotecnico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_treinamentotecnico)
            Me.columngw_per_treinamentoconsultor = New Global.System.Data.DataColumn("gw_per_treinamentoconsultor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_treinamentoconsultor)
            Me.columngw_per_treinamentodemais = New Global.System.Data.DataColumn("gw_per_treinamentodemais", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_treinamentodemais)
            Me.columngw_ser_aconpanhamento = New Global.System.Data.DataColumn("gw_ser_aconpanhamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_ser_aconpanhamento)
            Me.columngw_per_acompanhamentotecnico = New Global.System.Data.DataColumn("gw_per_acompanhamentotecnico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_acompanhamentotecnico)
            Me.columngw_per_acompanhamentoconsultor = New Global.System.Data.DataColumn("gw_per_acompanhamentoconsultor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_acompanhamentoconsultor)
            Me.columngw_per_acompanhamentodemais = New Global.System.Data.DataColumn("gw_per_acompanhamentodemais", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_acompanhamentodemais)
            Me.columngw_ser_consultoria = New Global.System.Data.DataColumn("gw_ser_consultoria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_ser_consultoria)
            Me.columngw_per_consultoriatecnico = New Global.System.Data.DataColumn("gw_per_consultoriatecnico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_consultoriatecnico)
            Me.columngw_per_consultoriaconsultor = New Global.System.Data.DataColumn("gw_per_consultoriaconsultor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_consultoriaconsultor)
            Me.columngw_per_consultoriademais = New Global.System.Data.DataColumn("gw_per_consultoriademais", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_per_consultoriademais)
            Me.columnimposto_nacional = New Global.System.Data.DataColumn("imposto_nacional", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimposto_nacional)
            Me.columnimposto_importado = New Global.System.Data.DataColumn("imposto_importado", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimposto_importado)
            Me.columndescricao_ncm = New Global.System.Data.DataColumn("descricao_ncm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_ncm)
            Me.columnorigem_produto = New Global.System.Data.DataColumn("origem_produto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorigem_produto)
            Me.columncnpj_produtor = New Global.System.Data.DataColumn("cnpj_produtor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncnpj_produtor)
            Me.columnselo_controle = New Global.System.Data.DataColumn("selo_controle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnselo_controle)
            Me.columnqtd_selo = New Global.System.Data.DataColumn("qtd_selo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd_selo)
            Me.columngrupo_fiscal = New Global.System.Data.DataColumn("grupo_fiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo_fiscal)
            Me.columncodigo_fiscal_servico = New Global.System.Data.DataColumn("codigo_fiscal_servico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_fiscal_servico)
            Me.columndescricao_fiscal_servico = New Global.System.Data.DataColumn("descricao_fiscal_servico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescricao_fiscal_servico)
            Me.columnnao_controla_estoque = New Global.System.Data.DataColumn("nao_controla_estoque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnao_controla_estoque)
            Me.columndias_vencimento = New Global.System.Data.DataColumn("dias_vencimento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndias_vencimento)
            Me.columnipi_cst = New Global.System.Data.DataColumn("ipi_cst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_cst)
            Me.columnipi_codigo_classeenquadramento = New Global.System.Data.DataColumn("ipi_codigo_classeenquadramento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_codigo_classeenquadramento)
            Me.columnipi_cnpjprodutos = New Global.System.Data.DataColumn("ipi_cnpjprodutos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_cnpjprodutos)
            Me.columnipi_codigoselo = New Global.System.Data.DataColumn("ipi_codigoselo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_codigoselo)
            Me.columnipi_qtdselo = New Global.System.Data.DataColumn("ipi_qtdselo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_qtdselo)
            Me.columnipi_codigoenquadramento = New Global.System.Data.DataColumn("ipi_codigoenquadramento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnipi_codigoenquadramento)
            Me.columnext_ncm = New Global.System.Data.DataColumn("ext_ncm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnext_ncm)
            Me.columncfop_dentro = New Global.System.Data.DataColumn("cfop_dentro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfop_dentro)
            Me.columncfop_fora = New Global.System.Data.DataColumn("cfop_fora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfop_fora)
            Me.columncst_entrada = New Global.System.Data.DataColumn("cst_entrada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncst_entrada)
            Me.columncfop_entrada = New Global.System.Data.DataColumn("cfop_entrada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfop_entrada)
            Me.columncobrar_servico = New Global.System.Data.DataColumn("cobrar_servico", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncobrar_servico)
            Me.columngw_mod_gwfast = New Global.System.Data.DataColumn("gw_mod_gwfast", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_mod_gwfast)
            Me.columngw_qtd_gwfast = New Global.System.Data.DataColumn("gw_qtd_gwfast", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_qtd_gwfast)
            Me.columngw_cobrado = New Global.System.Data.DataColumn("gw_cobrado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngw_cobrado)
            Me.columniss_codigo_fiscal_proprio = New Global.System.Data.DataColumn("iss_codigo_fiscal_proprio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniss_codigo_fiscal_proprio)
            Me.columniss_aliquota = New Global.System.Data.DataColumn("iss_aliquota", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniss_aliquota)
            Me.columniss_icentivo_fiscal = New Global.System.Data.DataColumn("iss_icentivo_fiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniss_icentivo_fiscal)
            Me.columniss_retido = New Global.System.Data.DataColumn("iss_retido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniss_retido)
            Me.columnqtd_bilheteiro = New Global.System.Data.DataColumn("qtd_bilheteiro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtd_bilheteiro)
            Me.columnmod_bilheteiro = New Global.System.Data.DataColumn("mod_bilheteiro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmod_bilheteiro)
            Me.columncodigo_referencia = New Global.System.Data.DataColumn("codigo_referencia", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_referencia)
            Me.columngrupo_fiscal_nfe = New Global.System.Data.DataColumn("grupo_fiscal_nfe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo_fiscal_nfe)
            Me.columnproduto_balanca = New Global.System.Data.DataColumn("produto_balanca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproduto_balanca)
            Me.columnreceita_produto = New Global.System.Data.DataColumn("receita_produto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceita_produto)
            Me.columncodigo_departamento = New Global.System.Data.DataColumn("codigo_departamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_departamento)
            Me.columncodigo_etiqueta = New Global.System.Data.DataColumn("codigo_etiqueta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo_etiqueta)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columncodigo.AllowDBNull = false
            Me.columndescricao.AllowDBNull = false
            Me.columndescricao.MaxLength = 100
            Me.columngrupo.AllowDBNull = false
            Me.columngrupo.MaxLength = 100
            Me.columnsubgrupo.AllowDBNull = false
            Me.columnsubgrupo.MaxLength = 100
            Me.columnvalor_venda.AllowDBNull = false
            Me.columnund_venda.AllowDBNull = false
            Me.columnund_venda.MaxLength = 100
            Me.columntributo.AllowDBNull = false
            Me.columntributo.MaxLength = 10
            Me.columnalicota.AllowDBNull = false
            Me.columnimpressao.AllowDBNull = false
            Me.columnimpressao.MaxLength = 100
            Me.columnidloja.AllowDBNull = false
            Me.columnnumero_caixa.AllowDBNull = false
            Me.columndatahora.AllowDBNull = false
            Me.columnexcluido.AllowDBNull = false
            Me.columncodigo_operador.AllowDBNull = false
            Me.columnnome_operador.AllowDBNull = false
            Me.columnnome_operador.MaxLength = 100
            Me.columntempo.AllowDBNull = false
            Me.columnmontagem.AllowDBNull = false
            Me.columnobs_produto.AllowDBNull = false
            Me.columnobs_produto.MaxLength = 500
            Me.columncaminho_img.AllowDBNull = false
            Me.columncaminho_img.MaxLength = 100
            Me.columnloja_virtual.AllowDBNull = false
            Me.columnpizza.AllowDBNull = false
            Me.columnborda.AllowDBNull = false
            Me.columnmeio.AllowDBNull = false
            Me.columnterco.AllowDBNull = false
            Me.columnquarto.AllowDBNull = false
            Me.columnfina.AllowDBNull = false
            Me.columnmedia.AllowDBNull = false
            Me.columngrossa.AllowDBNull = false
            Me.columncombo.AllowDBNull = false
            Me.columnatualizado.AllowDBNull = false
            Me.columncodigo_ncm.AllowDBNull = false
            Me.columncodigo_ncm.MaxLength = 100
            Me.columnean.AllowDBNull = false
            Me.columnean.MaxLength = 100
            Me.columncfop.AllowDBNull = false
            Me.columncfop.MaxLength = 100
            Me.columnpreco_compra.AllowDBNull = false
            Me.columnund_compra.AllowDBNull = false
            Me.columnund_compra.MaxLength = 100
            Me.columnfator_conversao.AllowDBNull = false
            Me.columnnao_visualizar.AllowDBNull = false
            Me.columnqtd_estoque_bruta.AllowDBNull = false
            Me.columnqtd_estoque_fator.AllowDBNull = false
            Me.columnqtd_estoque_minima.AllowDBNull = false
            Me.columnplano1_compras.AllowDBNull = false
            Me.columnplano1_compras.MaxLength = 100
            Me.columnplano2_compras.AllowDBNull = false
            Me.columnplano2_compras.MaxLength = 100
            Me.columnplano3_compras.AllowDBNull = false
            Me.columnplano3_compras.MaxLength = 100
            Me.columnplano4_compras.AllowDBNull = false
            Me.columnplano4_compras.MaxLength = 100
            Me.columnplano1_vendas.AllowDBNull = false
            Me.columnplano1_vendas.MaxLength = 100
            Me.columnplano2_vendas.AllowDBNull = false
            Me.columnplano2_vendas.MaxLength = 100
            Me.columnplano3_vendas.AllowDBNull = false
            Me.columnplano3_vendas.MaxLength = 100
            Me.columnplano4_vendas.AllowDBNull = false
            Me.columnplano4_vendas.MaxLength = 100
            Me.columncod_fornecedor.AllowDBNull = false
            Me.columncod_fornecedor.MaxLength = 100
            Me.columnproducao.AllowDBNull = false
            Me.columnmedia_undcompra.AllowDBNull = false
            Me.columnmedia_undvenda.AllowDBNull = false
            Me.columnservico.AllowDBNull = false
            Me.columnsoftware_gw.AllowDBNull = false
            Me.columnservico_gw.AllowDBNull = false
            Me.columnecf_iat.AllowDBNull = false
            Me.columnecf_iat.MaxLength = 10
            Me.columnecf_iptt.AllowDBNull = false
            Me.columnecf_iptt.MaxLength = 10
            Me.columngw_mod_mesa.AllowDBNull = false
            Me.columngw_qtd_mesa.AllowDBNull = false
            Me.columngw_mod_cartao.AllowDBNull = false
            Me.columngw_qtd_cartao.AllowDBNull = false
            Me.columngw_mod_delivery.AllowDBNull = false
            Me.columngw_qtd_delivery.AllowDBNull = false
            Me.columngw_mod_balcao.AllowDBNull = false
            Me.columngw_qtd_balcao.AllowDBNull = false
            Me.columngw_mod_mt.AllowDBNull = false
            Me.columngw_qtd_mt.AllowDBNull = false
            Me.columngw_mod_tablet.AllowDBNull = false
            Me.columngw_qtd_tablet.AllowDBNull = false
            Me.columngw_mod_poswifi.AllowDBNull = false
            Me.columngw_qtd_poswifi.AllowDBNull = false
            Me.columngw_mod_gerpedido.AllowDBNull = false
            Me.columngw_qtd_gerpedido.AllowDBNull = false
            Me.columngw_mod_gestolight.AllowDBNull = false
            Me.columngw_qtd_gestolight.AllowDBNull = false
            Me.columngw_mod_gestofull.AllowDBNull = false
            Me.columngw_qtd_gestofull.AllowDBNull = false
            Me.columngw_mod_orcamento.AllowDBNull = false
            Me.columngw_qtd_orcamento.AllowDBNull = false
            Me.columngw_mod_suporte.AllowDBNull = false
            Me.columngw_qtd_suporte.AllowDBNull = false
            Me.columngw_mod_reserva.AllowDBNull = false
            Me.columngw_qtd_reserva.AllowDBNull = false
            Me.columngw_mod_multempresa.AllowDBNull = false
            Me.columngw_qtd_multempresa.AllowDBNull = false
            Me.columngw_mod_mesalancamento.AllowDBNull = false
            Me.columngw_qtd_mesalancamento.AllowDBNull = false
            Me.columngw_mod_cartaolancamento.AllowDBNull = false
            Me.columngw_qtd_cartaolancamento.AllowDBNull = false
            Me.columngw_mod_deliverylancamento.AllowDBNull = false
            Me.columngw_qtd_deliverylancamento.AllowDBNull = false
            Me.columngw_mod_consultapreco.AllowDBNull = false
            Me.columngw_qtd_consultapreco.AllowDBNull = false
            Me.columngw_ser_instalacao.AllowDBNull = false
            Me.columngw_per_instalacaotecnico.AllowDBNull = false
            Me.columngw_per_instalacaoconsultor.AllowDBNull = false
            Me.columngw_per_instalacaodemais.AllowDBNull = false
            Me.columngw_ser_treinamento.AllowDBNull = false
            Me.columngw_per_treinamentotecnico.AllowDBNull = false
            Me.columngw_per_treinamentoconsultor.AllowDBNull = false
            Me.columngw_per_treinamentodemais.AllowDBNull = false
            Me.columngw_ser_aconpanhamento.AllowDBNull = false
            Me.columngw_per_acompanhamentotecnico.AllowDBNull = false
            Me.columngw_per_acompanhamentoconsultor.AllowDBNull = false
            Me.columngw_per_acompanhamentodemais.AllowDBNull = false
            Me.columngw_ser_consultoria.AllowDBNull = false
            Me.columngw_per_consultoriatecnico.AllowDBNull = false
            Me.columngw_per_consultoriaconsultor.AllowDBNull = false
            Me.columngw_per_consultoriademais.AllowDBNull = false
            Me.columnimposto_nacional.AllowDBNull = false
            Me.columnimposto_importado.AllowDBNull = false
            Me.columndescricao_ncm.AllowDBNull = false
            Me.columndescricao_ncm.MaxLength = 500
            Me.columnorigem_produto.AllowDBNull = false
            Me.columnorigem_produto.MaxLength = 400
            Me.columncnpj_produtor.AllowDBNull = false
            Me.columncnpj_produtor.MaxLength = 500
            Me.columnselo_controle.AllowDBNull = false
            Me.columnselo_controle.MaxLength = 500
            Me.columnqtd_selo.AllowDBNull = false
            Me.columnqtd_selo.MaxLength = 500
            Me.columngrupo_fiscal.AllowDBNull = false
            Me.columngrupo_fiscal.MaxLength = 500
            Me.columncodigo_fiscal_servico.AllowDBNull = false
            Me.columncodigo_fiscal_servico.MaxLength = 100
            Me.columndescricao_fiscal_servico.AllowDBNull = false
            Me.columndescricao_fiscal_servico.MaxLength = 500
            Me.columnnao_controla_estoque.AllowDBNull = false
            Me.columndias_vencimento.AllowDBNull = false
            Me.columnipi_cst.AllowDBNull = false
            Me.columnipi_cst.MaxLength = 2
            Me.columnipi_codigo_classeenquadramento.AllowDBNull = false
            Me.columnipi_codigo_classeenquadramento.MaxLength = 5
            Me.columnipi_cnpjprodutos.AllowDBNull = false
            Me.columnipi_cnpjprodutos.MaxLength = 14
            Me.columnipi_codigoselo.AllowDBNull = false
            Me.columnipi_codigoselo.MaxLength = 60
            Me.columnipi_qtdselo.AllowDBNull = false
            Me.columnipi_qtdselo.MaxLength = 12
            Me.columnipi_codigoenquadramento.AllowDBNull = false
            Me.columnipi_codigoenquadramento.MaxLength = 3
            Me.columnext_ncm.AllowDBNull = false
            Me.columnext_ncm.MaxLength = 3
            Me.columncfop_dentro.AllowDBNull = false
            Me.columncfop_dentro.MaxLength = 100
            Me.columncfop_fora.AllowDBNull = false
            Me.columncfop_fora.MaxLength = 100
            Me.columncst_entrada.AllowDBNull = false
            Me.columncst_entrada.MaxLength = 100
            Me.columncfop_entrada.AllowDBNull = false
            Me.columncfop_entrada.MaxLength = 100
            Me.columncobrar_servico.AllowDBNull = false
            Me.columngw_mod_gwfast.AllowDBNull = false
            Me.columngw_qtd_gwfast.AllowDBNull = false
            Me.columngw_cobrado.AllowDBNull = false
            Me.columniss_codigo_fiscal_proprio.AllowDBNull = false
            Me.columniss_codigo_fiscal_proprio.MaxLength = 100
            Me.columniss_aliquota.AllowDBNull = false
            Me.columniss_icentivo_fiscal.AllowDBNull = false
            Me.columniss_icentivo_fiscal.MaxLength = 100
            Me.columniss_retido.AllowDBNull = false
            Me.columniss_retido.MaxLength = 100
            Me.columnqtd_bilheteiro.AllowDBNull = false
            Me.columnmod_bilheteiro.AllowDBNull = false
            Me.columncodigo_referencia.AllowDBNull = false
            Me.columngrupo_fiscal_nfe.AllowDBNull = false
            Me.columngrupo_fiscal_nfe.MaxLength = 100
            Me.columnproduto_balanca.AllowDBNull = false
            Me.columnreceita_produto.AllowDBNull = false
            Me.columnreceita_produto.MaxLength = 300
            Me.columncodigo_departamento.AllowDBNull = false
            Me.columncodigo_departamento.MaxLength = 100
            Me.columncodigo_etiqueta.AllowDBNull = false
            Me.columncodigo_etiqueta.MaxLength = 100
        End Sub
        
    End Class
    
End Class
