Partial Public Class evrafen_relatoriofichatecnica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class gw_produtoDataTable
        Inherits Global.System.Data.TypedTableBase(Of gw_produtoRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columncodigo As Global.System.Data.DataColumn
        
        Private columndescricao As Global.System.Data.DataColumn
        
        Private columngrupo As Global.System.Data.DataColumn
        
        Private columnsubgrupo As Global.System.Data.DataColumn
        
        Private columnvalor_venda As Global.System.Data.DataColumn
        
        Private columnund_venda As Global.System.Data.DataColumn
        
        Private columntributo As Global.System.Data.DataColumn
        
        Private columnalicota As Global.System.Data.DataColumn
        
        Private columnimpressao As Global.System.Data.DataColumn
        
        Private columnidloja As Global.System.Data.DataColumn
        
        Private columnnumero_caixa As Global.System.Data.DataColumn
        
        Private columndatahora As Global.System.Data.DataColumn
        
        Private columnexcluido As Global.System.Data.DataColumn
        
        Private columncodigo_operador As Global.System.Data.DataColumn
        
        Private columnnome_operador As Global.System.Data.DataColumn
        
        Private columntempo As Global.System.Data.DataColumn
        
        Private columnmontagem As Global.System.Data.DataColumn
        
        Private columnobs_produto As Global.System.Data.DataColumn
        
        Private columncaminho_img As Global.System.Data.DataColumn
        
        Private columnloja_virtual As Global.System.Data.DataColumn
        
        Private columnpizza As Global.System.Data.DataColumn
        
        Private columnborda As Global.System.Data.DataColumn
        
        Private columnmeio As Global.System.Data.DataColumn
        
        Private columnterco As Global.System.Data.DataColumn
        
        Private columnquarto As Global.System.Data.DataColumn
        
        Private columnfina As Global.System.Data.DataColumn
        
        Private columnmedia As Global.System.Data.DataColumn
        
        Private columngrossa As Global.System.Data.DataColumn
        
        Private columncombo As Global.System.Data.DataColumn
        
        Private columnatualizado As Global.System.Data.DataColumn
        
        Private columncodigo_ncm As Global.System.Data.DataColumn
        
        Private columnean As Global.System.Data.DataColumn
        
        Private columncfop As Global.System.Data.DataColumn
        
        Private columnpreco_compra As Global.System.Data.DataColumn
        
        Private columnund_compra As Global.System.Data.DataColumn
        
        Private columnfator_conversao As Global.System.Data.DataColumn
        
        Private columnnao_visualizar As Global.System.Data.DataColumn
        
        Private columnqtd_estoque_bruta As Global.System.Data.DataColumn
        
        Private columnqtd_estoque_fator As Global.System.Data.DataColumn
        
        Private columnqtd_estoque_minima As Global.System.Data.DataColumn
        
        Private columnplano1_compras As Global.System.Data.DataColumn
        
        Private columnplano2_compras As Global.System.Data.DataColumn
        
        Private columnplano3_compras As Global.System.Data.DataColumn
        
        Private columnplano4_compras As Global.System.Data.DataColumn
        
        Private columnplano1_vendas As Global.System.Data.DataColumn
        
        Private columnplano2_vendas As Global.System.Data.DataColumn
        
        Private columnplano3_vendas As Global.System.Data.DataColumn
        
        Private columnplano4_vendas As Global.System.Data.DataColumn
        
        Private columncod_fornecedor As Global.System.Data.DataColumn
        
        Private columnproducao As Global.System.Data.DataColumn
        
        Private columnmedia_undcompra As Global.System.Data.DataColumn
        
        Private columnmedia_undvenda As Global.System.Data.DataColumn
        
        Private columnservico As Global.System.Data.DataColumn
        
        Private columnsoftware_gw As Global.System.Data.DataColumn
        
        Private columnservico_gw As Global.System.Data.DataColumn
        
        Private columnecf_iat As Global.System.Data.DataColumn
        
        Private columnecf_iptt As Global.System.Data.DataColumn
        
        Private columngw_mod_mesa As Global.System.Data.DataColumn
        
        Private columngw_qtd_mesa As Global.System.Data.DataColumn
        
        Private columngw_mod_cartao As Global.System.Data.DataColumn
        
        Private columngw_qtd_cartao As Global.System.Data.DataColumn
        
        Private columngw_mod_delivery As Global.System.Data.DataColumn
        
        Private columngw_qtd_delivery As Global.System.Data.DataColumn
        
        Private columngw_mod_balcao As Global.System.Data.DataColumn
        
        Private columngw_qtd_balcao As Global.System.Data.DataColumn
        
        Private columngw_mod_mt As Global.System.Data.DataColumn
        
        Private columngw_qtd_mt As Global.System.Data.DataColumn
        
        Private columngw_mod_tablet As Global.System.Data.DataColumn
        
        Private columngw_qtd_tablet As Global.System.Data.DataColumn
        
        Private columngw_mod_poswifi As Global.System.Data.DataColumn
        
        Private columngw_qtd_poswifi As Global.System.Data.DataColumn
        
        Private columngw_mod_gerpedido As Global.System.Data.DataColumn
        
        Private columngw_qtd_gerpedido As Global.System.Data.DataColumn
        
        Private columngw_mod_gestolight As Global.System.Data.DataColumn
        
        Private columngw_qtd_gestolight As Global.System.Data.DataColumn
        
        Private columngw_mod_gestofull As Global.System.Data.DataColumn
        
        Private columngw_qtd_gestofull As Global.System.Data.DataColumn
        
        Private columngw_mod_orcamento As Global.System.Data.DataColumn
        
        Private columngw_qtd_orcamento As Global.System.Data.DataColumn
        
        Private columngw_mod_suporte As Global.System.Data.DataColumn
        
        Private columngw_qtd_suporte As Global.System.Data.DataColumn
        
        Private columngw_mod_reserva As Global.System.Data.DataColumn
        
        Private columngw_qtd_reserva As Global.System.Data.DataColumn
        
        Private columngw_mod_multempresa As Global.System.Data.DataColumn
        
        Private columngw_qtd_multempresa As Global.System.Data.DataColumn
        
        Private columngw_mod_mesalancamento As Global.System.Data.DataColumn
        
        Private columngw_qtd_mesalancamento As Global.System.Data.DataColumn
        
        Private columngw_mod_cartaolancamento As Global.System.Data.DataColumn
        
        Private columngw_qtd_cartaolancamento As Global.System.Data.DataColumn
        
        Private columngw_mod_deliverylancamento As Global.System.Data.DataColumn
        
        Private columngw_qtd_deliverylancamento As Global.System.Data.DataColumn
        
        Private columngw_mod_consultapreco As Global.System.Data.DataColumn
        
        Private columngw_qtd_consultapreco As Global.System.Data.DataColumn
        
        Private columngw_ser_instalacao As Global.System.Data.DataColumn
        
        Private columngw_per_instalacaotecnico As Global.System.Data.DataColumn
        
        Private columngw_per_instalacaoconsultor As Global.System.Data.DataColumn
        
        Private columngw_per_instalacaodemais As Global.System.Data.DataColumn
        
        Private columngw_ser_treinamento As Global.System.Data.DataColumn
        
        Private columngw_per_treinamentotecnico As Global.System.Data.DataColumn
        
        Private columngw_per_treinamentoconsultor As Global.System.Data.DataColumn
        
        Private columngw_per_treinamentodemais As Global.System.Data.DataColumn
        
        Private columngw_ser_aconpanhamento As Global.System.Data.DataColumn
        
        Private columngw_per_acompanhamentotecnico As Global.System.Data.DataColumn
        
        Private columngw_per_acompanhamentoconsultor As Global.System.Data.DataColumn
        
        Private columngw_per_acompanhamentodemais As Global.System.Data.DataColumn
        
        Private columngw_ser_consultoria As Global.System.Data.DataColumn
        
        Private columngw_per_consultoriatecnico As Global.System.Data.DataColumn
        
        Private columngw_per_consultoriaconsultor As Global.System.Data.DataColumn
        
        Private columngw_per_consultoriademais As Global.System.Data.DataColumn
        
        Private columnimposto_nacional As Global.System.Data.DataColumn
        
        Private columnimposto_importado As Global.System.Data.DataColumn
        
        Private columndescricao_ncm As Global.System.Data.DataColumn
        
        Private columnorigem_produto As Global.System.Data.DataColumn
        
        Private columncnpj_produtor As Global.System.Data.DataColumn
        
        Private columnselo_controle As Global.System.Data.DataColumn
        
        Private columnqtd_selo As Global.System.Data.DataColumn
        
        Private columngrupo_fiscal As Global.System.Data.DataColumn
        
        Private columncodigo_fiscal_servico As Global.System.Data.DataColumn
        
        Private columndescricao_fiscal_servico As Global.System.Data.DataColumn
        
        Private columnnao_controla_estoque As Global.System.Data.DataColumn
        
        Private columndias_vencimento As Global.System.Data.DataColumn
        
        Private columnipi_cst As Global.System.Data.DataColumn
        
        Private columnipi_codigo_classeenquadramento As Global.System.Data.DataColumn
        
        Private columnipi_cnpjprodutos As Global.System.Data.DataColumn
        
        Private columnipi_codigoselo As Global.System.Data.DataColumn
        
        Private columnipi_qtdselo As Global.System.Data.DataColumn
        
        Private columnipi_codigoenquadramento As Global.System.Data.DataColumn
        
        Private columnext_ncm As Global.System.Data.DataColumn
        
        Private columncfop_dentro As Global.System.Data.DataColumn
        
        Private columncfop_fora As Global.System.Data.DataColumn
        
        Private columncst_entrada As Global.System.Data.DataColumn
        
        Private columncfop_entrada As Global.System.Data.DataColumn
        
        Private columncobrar_servico As Global.System.Data.DataColumn
        
        Private columngw_mod_gwfast As Global.System.Data.DataColumn
        
        Private columngw_qtd_gwfast As Global.System.Data.DataColumn
        
        Private columngw_cobrado As Global.System.Data.DataColumn
        
        Private columniss_codigo_fiscal_proprio As Global.System.Data.DataColumn
        
        Private columniss_aliquota As Global.System.Data.DataColumn
        
        Private columniss_icentivo_fiscal As Global.System.Data.DataColumn
        
        Private columniss_retido As Global.System.Data.DataColumn
        
        Private columnqtd_bilheteiro As Global.System.Data.DataColumn
        
        Private columnmod_bilheteiro As Global.System.Data.DataColumn
        
        Private columncodigo_referencia As Global.System.Data.DataColumn
        
        Private columngrupo_fiscal_nfe As Global.System.Data.DataColumn
        
        Private columnproduto_balanca As Global.System.Data.DataColumn
        
        Private columnreceita_produto As Global.System.Data.DataColumn
        
        Private columncodigo_departamento As Global.System.Data.DataColumn
        
        Private columncodigo_etiqueta As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addgw_produtoRow( _
                    ByVal codigo As Long,  _
                    ByVal descricao As String,  _
                    ByVal grupo As String,  _
                    ByVal subgrupo As String,  _
                    ByVal valor_venda As Double,  _
                    ByVal und_venda As String,  _
                    ByVal tributo As String,  _
                    ByVal alicota As Double,  _
                    ByVal impressao As String,  _
                    ByVal idloja As Long,  _
                    ByVal numero_caixa As Long,  _
                    ByVal datahora As Date,  _
                    ByVal excluido As Integer,  _
                    ByVal codigo_operador As Long,  _
                    ByVal nome_operador As String,  _
                    ByVal tempo As Long,  _
                    ByVal montagem As Integer,  _
                    ByVal obs_produto As String,  _
                    ByVal caminho_img As String,  _
                    ByVal loja_virtual As Integer,  _
                    ByVal pizza As Integer,  _
                    ByVal borda As Integer,  _
                    ByVal meio As Integer,  _
                    ByVal terco As Integer,  _
                    ByVal quarto As Integer,  _
                    ByVal fina As Integer,  _
                    ByVal media As Integer,  _
                    ByVal grossa As Integer,  _
                    ByVal combo As Integer,  _
                    ByVal atualizado As Integer,  _
                    ByVal codigo_ncm As String,  _
                    ByVal ean As String,  _
                    ByVal cfop As String,  _
                    ByVal preco_compra As Double,  _
                    ByVal und_compra As String,  _
                    ByVal fator_conversao As Double,  _
                    ByVal nao_visualizar As Integer,  _
                    ByVal qtd_estoque_bruta As Double,  _
                    ByVal qtd_estoque_fator As Double,  _
                    ByVal qtd_estoque_minima As Double,  _
                    ByVal plano1_compras As String,  _
                    ByVal plano2_compras As String,  _
                    ByVal plano3_compras As String,  _
                    ByVal plano4_compras As String,  _
                    ByVal plano1_vendas As String,  _
                    ByVal plano2_vendas As String,  _
                    ByVal plano3_vendas As String,  _
                    ByVal plano4_vendas As String,  _
                    ByVal cod_fornecedor As String,  _
                    ByVal producao As Integer,  _
                    ByVal media_undcompra As Double,  _
                    ByVal media_undvenda As Double,  _
                    ByVal servico As Integer,  _
                    ByVal software_gw As Integer,  _
                    ByVal servico_gw As Integer,  _
                    ByVal ecf_iat As String,  _
                    ByVal ecf_iptt As String,  _
                    ByVal gw_mod_mesa As Integer,  _
                    ByVal gw_qtd_mesa As Integer,  _
                    ByVal gw_mod_cartao As Integer,  _
                    ByVal gw_qtd_cartao As Integer,  _
                    ByVal gw_mod_delivery As Integer,  _
                    ByVal gw_qtd_delivery As Integer,  _
                    ByVal gw_mod_balcao As Integer,  _
                    ByVal gw_qtd_balcao As Integer,  _
                    ByVal gw_mod_mt As Integer,  _
                    ByVal gw_qtd_mt As Integer,  _
                    ByVal gw_mod_tablet As Integer,  _
                    ByVal gw_qtd_tablet As Integer,  _
                    ByVal gw_mod_poswifi As Integer,  _
                    ByVal gw_qtd_poswifi As Integer,  _
                    ByVal gw_mod_gerpedido As Integer,  _
                    ByVal gw_qtd_gerpedido As Integer,  _
                    ByVal gw_mod_gestolight As Integer,  _
                    ByVal gw_qtd_gestolight As Integer,  _
                    ByVal gw_mod_gestofull As Integer,  _
                    ByVal gw_qtd_gestofull As Integer,  _
                    ByVal gw_mod_orcamento As Integer,  _
                    ByVal gw_qtd_orcamento As Integer,  _
                    ByVal gw_mod_suporte As Integer,  _
                    ByVal gw_qtd_suporte As Integer,  _
                    ByVal gw_mod_reserva As Integer,  _
                    ByVal gw_qtd_reserva As Integer,  _
                    ByVal gw_mod_multempresa As Integer,  _
                    ByVal gw_qtd_multempresa As Integer,  _
                    ByVal gw_mod_mesalancamento As Integer,  _
                    ByVal gw_qtd_mesalancamento As Integer,  _
                    ByVal gw_mod_cartaolancamento As Integer,  _
                    ByVal gw_qtd_cartaolancamento As Integer,  _
                    ByVal gw_mod_deliverylancamento As Integer,  _
                    ByVal gw_qtd_deliverylancamento As Integer,  _
                    ByVal gw_mod_consultapreco As Integer,  _
                    ByVal gw_qtd_consultapreco As Integer,  _
                    ByVal gw_ser_instalacao As Integer,  _
                    ByVal gw_per_instalacaotecnico As Double,  _
                    ByVal gw_per_instalacaoconsultor As Double,  _
                    ByVal gw_per_instalacaodemais As Double,  _
                    ByVal gw_ser_treinamento As Integer,  _
                    ByVal gw_per_treinamentotecnico As Double,  _
                    ByVal gw_per_treinamentoconsultor As Double,  _
                    ByVal gw_per_treinamentodemais As Double,  _
                    ByVal gw_ser_aconpanhamento As Integer,  _
                    ByVal gw_per_acompanhamentotecnico As Double,  _
                    ByVal gw_per_acompanhamentoconsultor As Double,  _
                    ByVal gw_per_acompanhamentodemais As Double,  _
                    ByVal gw_ser_consultoria As Integer,  _
                    ByVal gw_per_consultoriatecnico As Double,  _
                    ByVal gw_per_consultoriaconsultor As Double,  _
                    ByVal gw_per_consultoriademais As Double,  _
                    ByVal imposto_nacional As Double,  _
                    ByVal imposto_importado As Double,  _
                    ByVal descricao_ncm As String,  _
                    ByVal origem_produto As String,  _
                    ByVal cnpj_produtor As String,  _
                    ByVal selo_controle As String,  _
                    ByVal qtd_selo As String,  _
                    ByVal grupo_fiscal As String,  _
                    ByVal codigo_fiscal_servico As String,  _
                    ByVal descricao_fiscal_servico As String,  _
                    ByVal nao_controla_estoque As Integer,  _
                    ByVal dias_vencimento As Long,  _
                    ByVal ipi_cst As String,  _
                    ByVal ipi_codigo_classeenquadramento As String,  _
                    ByVal ipi_cnpjprodutos As String,  _
                    ByVal ipi_codigoselo As String,  _
                    ByVal ipi_qtdselo As String,  _
                    ByVal ipi_codigoenquadramento As String,  _
                    ByVal ext_ncm As String,  _
                    ByVal cfop_dentro As String,  _
                    ByVal cfop_fora As String,  _
                    ByVal cst_entrada As String,  _
                    ByVal cfop_entrada As String,  _
                    ByVal cobrar_servico As Integer,  _
                    ByVal gw_mod_gwfast As Integer,  _
                    ByVal gw_qtd_gwfast As Integer,  _
                    ByVal gw_cobrado As Integer,  _
                    ByVal iss_codigo_fiscal_proprio As String,  _
                    ByVal iss_aliquota As Double,  _
                    ByVal iss_icentivo_fiscal As String,  _
                    ByVal iss_retido As String,  _
                    ByVal qtd_bilheteiro As Integer,  _
                    ByVal mod_bilheteiro As Integer,  _
                    ByVal codigo_referencia As Long,  _
                    ByVal grupo_fiscal_nfe As String,  _
                    ByVal produto_balanca As Integer,  _
                    ByVal receita_produto As String,  _
                    ByVal codigo_departamento As String,  _
                    ByVal codigo_etiqueta As String) As gw_produtoRow
            Dim rowgw_produtoRow As gw_produtoRow = CType(Me.NewRow,gw_produtoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codigo, descricao, grupo, subgrupo, valor_venda, und_venda, tributo, alicota, impressao, idloja, numero_caixa, datahora, excluido, codigo_operador, nome_operador, tempo, montagem, obs_produto, caminho_img, loja_virtual, pizza, borda, meio, terco, quarto, fina, media, grossa, combo, atualizado, codigo_ncm, ean, cfop, preco_compra, und_compra, fator_conversao, nao_visualizar, qtd_estoque_bruta, qtd_estoque_fator, qtd_estoque_minima, plano1_compras, plano2_compras, plano3_compras, plano4_compras, plano1_vendas, plano2_vendas, plano3_vendas, plano4_vendas, cod_fornecedor, producao, media_undcompra, media_undvenda, servico, software_gw, servico_gw, ecf_iat, ecf_iptt, gw_mod_mesa, gw_qtd_mesa, gw_mod_cartao, gw_qtd_cartao, gw_mod_delivery, gw_qtd_delivery, gw_mod_balcao, gw_qtd_balcao, gw_mod_mt, gw_qtd_mt, gw_mod_tablet, gw_qtd_tablet, gw_mod_poswifi, gw_qtd_poswifi, gw_mod_gerpedido, gw_qtd_gerpedido, gw_mod_gestolight, gw_qtd_gestolight, gw_mod_gestofull, gw_qtd_gestofull, gw_mod_orcamento, gw_qtd_orcamento, gw_mod_suporte, gw_qtd_suporte, gw_mod_reserva, gw_qtd_reserva, gw_mod_multempresa, gw_qtd_multempresa, gw_mod_mesalancamento, gw_qtd_mesalancamento, gw_mod_cartaolancamento, gw_qtd_cartaolancamento, gw_mod_deliverylancamento, gw_qtd_deliverylancamento, gw_mod_consultapreco, gw_qtd_consultapreco, gw_ser_instalacao, gw_per_instalacaotecnico, gw_per_instalacaoconsultor, gw_per_instalacaodemais, gw_ser_treinamento, gw_per_treinamentotecnico, gw_per_treinamentoconsultor, gw_per_treinamentodemais, gw_ser_aconpanhamento, gw_per_acompanhamentotecnico, gw_per_acompanhamentoconsultor, gw_per_acompanhamentodemais, gw_ser_consultoria, gw_per_consultoriatecnico, gw_per_consultoriaconsultor, gw_per_consultoriademais, imposto_nacional, imposto_importado, descricao_ncm, origem_produto, cnpj_produtor, selo_controle, qtd_selo, grupo_fiscal, codigo_fiscal_servico, descricao_fiscal_servico, nao_controla_estoque, dias_vencimento, ipi_cst, ipi_codigo_classeenquadramento, ipi_cnpjprodutos, ipi_codigoselo, ipi_qtdselo, ipi_codigoenquadramento, ext_ncm, cfop_dentro, cfop_fora, cst_entrada, cfop_entrada, cobrar_servico, gw_mod_gwfast, gw_qtd_gwfast, gw_cobrado, iss_codigo_fiscal_proprio, iss_aliquota, iss_icentivo_fiscal, iss_retido, qtd_bilheteiro, mod_bilheteiro, codigo_referencia, grupo_fiscal_nfe, produto_balanca, receita_produto, codigo_departamento, codigo_etiqueta}
            rowgw_produtoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowgw_produtoRow)
            Return rowgw_produtoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As gw_produtoRow
            Return CType(Me.Rows.Find(New Object() {id}),gw_produtoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As gw_produtoDataTable = CType(MyBase.Clone,gw_produtoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New gw_produtoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columncodigo = MyBase.Columns("codigo")
            Me.columndescricao = MyBase.Columns("descricao")
            Me.columngrupo = MyBase.Columns("grupo")
            Me.columnsubgrupo = MyBase.Columns("subgrupo")
            Me.columnvalor_venda = MyBase.Columns("valor_venda")
            Me.columnund_venda = MyBase.Columns("und_venda")
            Me.columntributo = MyBase.Columns("tributo")
            Me.columnalicota = MyBase.Columns("alicota")
            Me.columnimpressao = MyBase.Columns("impressao")
            Me.columnidloja = MyBase.Columns("idloja")
            Me.columnnumero_caixa = MyBase.Columns("numero_caixa")
            Me.columndatahora = MyBase.Columns("datahora")
            Me.columnexcluido = MyBase.Columns("excluido")
            Me.columncodigo_operador = MyBase.Columns("codigo_operador")
            Me.columnnome_operador = MyBase.Columns("nome_operador")
            Me.columntempo = MyBase.Columns("tempo")
            Me.columnmontagem = MyBase.Columns("montagem")
            Me.columnobs_produto = MyBase.Columns("obs_produto")
            Me.columncaminho_img = MyBase.Columns("caminho_img")
            Me.columnloja_virtual = MyBase.Columns("loja_virtual")
            Me.columnpizza = MyBase.Columns("pizza")
            Me.columnborda = MyBase.Columns("borda")
            Me.columnmeio = MyBase.Columns("meio")
            Me.columnterco = MyBase.Columns("terco")
            Me.columnquarto = MyBase.Columns("quarto")
            Me.columnfina = MyBase.Columns("fina")
            Me.columnmedia = MyBase.Columns("media")
            Me.columngrossa = MyBase.Columns("grossa")
            Me.columncombo = MyBase.Columns("combo")
            Me.columnatualizado = MyBase.Columns("atualizado")
            Me.columncodigo_ncm = MyBase.Columns("codigo_ncm")
            Me.columnean = MyBase.Columns("ean")
            Me.columncfop = MyBase.Columns("cfop")
            Me.columnpreco_compra = MyBase.Columns("preco_compra")
            Me.columnund_compra = MyBase.Columns("und_compra")
            Me.columnfator_conversao = MyBase.Columns("fator_conversao")
            Me.columnnao_visualizar = MyBase.Columns("nao_visualizar")
            Me.columnqtd_estoque_bruta = MyBase.Columns("qtd_estoque_bruta")
            Me.columnqtd_estoque_fator = MyBase.Columns("qtd_estoque_fator")
            Me.columnqtd_estoque_minima = MyBase.Columns("qtd_estoque_minima")
            Me.columnplano1_compras = MyBase.Columns("plano1_compras")
            Me.columnplano2_compras = MyBase.Columns("plano2_compras")
            Me.columnplano3_compras = MyBase.Columns("plano3_compras")
            Me.columnplano4_compras = MyBase.Columns("plano4_compras")
            Me.columnplano1_vendas = MyBase.Columns("plano1_vendas")
            Me.columnplano2_vendas = MyBase.Columns("plano2_vendas")
            Me.columnplano3_vendas = MyBase.Columns("plano3_vendas")
            Me.columnplano4_vendas = MyBase.Columns("plano4_vendas")
            Me.columncod_fornecedor = MyBase.Columns("cod_fornecedor")
            Me.columnproducao = MyBase.Columns("producao")
            Me.columnmedia_undcompra = MyBase.Columns("media_undcompra")
            Me.columnmedia_undvenda = MyBase.Columns("media_undvenda")
            Me.columnservico = MyBase.Columns("servico")
            Me.columnsoftware_gw = MyBase.Columns("software_gw")
            Me.columnservico_gw = MyBase.Columns("servico_gw")
            Me.columnecf_iat = MyBase.Columns("ecf_iat")
            Me.columnecf_iptt = MyBase.Columns("ecf_iptt")
            Me.columngw_mod_mesa = MyBase.Columns("gw_mod_mesa")
            Me.columngw_qtd_mesa = MyBase.Columns("gw_qtd_mesa")
            Me.columngw_mod_cartao = MyBase.Columns("gw_mod_cartao")
            Me.columngw_qtd_cartao = MyBase.Columns("gw_qtd_cartao")
            Me.columngw_mod_delivery = MyBase.Columns("gw_mod_delivery")
            Me.columngw_qtd_delivery = MyBase.Columns("gw_qtd_delivery")
            Me.columngw_mod_balcao = MyBase.Columns("gw_mod_balcao")
            Me.columngw_qtd_balcao = MyBase.Columns("gw_qtd_balcao")
            Me.columngw_mod_mt = MyBase.Columns("gw_mod_mt")
            Me.columngw_qtd_mt = MyBase.Columns("gw_qtd_mt")
            Me.columngw_mod_tablet = MyBase.Columns("gw_mod_tablet")
            Me.columngw_qtd_tablet = MyBase.Columns("gw_qtd_tablet")
            Me.columngw_mod_poswifi = MyBase.Columns("gw_mod_poswifi")
            Me.columngw_qtd_poswifi = MyBase.Columns("gw_qtd_poswifi")
            Me.columngw_mod_gerpedido = MyBase.Columns("gw_mod_gerpedido")
            Me.columngw_qtd_gerpedido = MyBase.Columns("gw_qtd_gerpedido")
            Me.columngw_mod_gestolight = MyBase.Columns("gw_mod_gestolight")
            Me.columngw_qtd_gestolight = MyBase.Columns("gw_qtd_gestolight")
            Me.columngw_mod_gestofull = MyBase.Columns("gw_mod_gestofull")
            Me.columngw_qtd_gestofull = MyBase.Columns("gw_qtd_gestofull")
            Me.columngw_mod_orcamento = MyBase.Columns("gw_mod_orcamento")
            Me.columngw_qtd_orcamento = MyBase.Columns("gw_qtd_orcamento")
            Me.columngw_mod_suporte = MyBase.Columns("gw_mod_suporte")
            Me.columngw_qtd_suporte = MyBase.Columns("gw_qtd_suporte")
            Me.columngw_mod_reserva = MyBase.Columns("gw_mod_reserva")
            Me.columngw_qtd_reserva = MyBase.Columns("gw_qtd_reserva")
            Me.columngw_mod_multempresa = MyBase.Columns("gw_mod_multempresa")
            Me.columngw_qtd_multempresa = MyBase.Columns("gw_qtd_multempresa")
            Me.columngw_mod_mesalancamento = MyBase.Columns("gw_mod_mesalancamento")
            Me.columngw_qtd_mesalancamento = MyBase.Columns("gw_qtd_mesalancamento")
            Me.columngw_mod_cartaolancamento = MyBase.Columns("gw_mod_cartaolancamento")
            Me.columngw_qtd_cartaolancamento = MyBase.Columns("gw_qtd_cartaolancamento")
            Me.columngw_mod_deliverylancamento = MyBase.Columns("gw_mod_deliverylancamento")
            Me.columngw_qtd_deliverylancamento = MyBase.Columns("gw_qtd_deliverylancamento")
            Me.columngw_mod_consultapreco = MyBase.Columns("gw_mod_consultapreco")
            Me.columngw_qtd_consultapreco = MyBase.Columns("gw_qtd_consultapreco")
            Me.columngw_ser_instalacao = MyBase.Columns("gw_ser_instalacao")
            Me.columngw_per_instalacaotecnico = MyBase.Columns("gw_per_instalacaotecnico")
            Me.columngw_per_instalacaoconsultor = MyBase.Columns("gw_per_instalacaoconsultor")
            Me.columngw_per_instalacaodemais = MyBase.Columns("gw_per_instalacaodemais")
            Me.columngw_ser_treinamento = MyBase.Columns("gw_ser_treinamento")
            Me.columngw_per_treinamentotecnico = MyBase.Columns("gw_per_treinamentotecnico")
            Me.columngw_per_treinamentoconsultor = MyBase.Columns("gw_per_treinamentoconsultor")
            Me.columngw_per_treinamentodemais = MyBase.Columns("gw_per_treinamentodemais")
            Me.columngw_ser_aconpanhamento = MyBase.Columns("gw_ser_aconpanhamento")
            Me.columngw_per_acompanhamentotecnico = MyBase.Columns("gw_per_acompanhamentotecnico")
            Me.columngw_per_acompanhamentoconsultor = MyBase.Columns("gw_per_acompanhamentoconsultor")
            Me.columngw_per_acompanhamentodemais = MyBase.Columns("gw_per_acompanhamentodemais")
            Me.columngw_ser_consultoria = MyBase.Columns("gw_ser_consultoria")
            Me.columngw_per_consultoriatecnico = MyBase.Columns("gw_per_consultoriatecnico")
            Me.columngw_per_consultoriaconsultor = MyBase.Columns("gw_per_consultoriaconsultor")
            Me.columngw_per_consultoriademais = MyBase.Columns("gw_per_consultoriademais")
            Me.columnimposto_nacional = MyBase.Columns("imposto_nacional")
            Me.columnimposto_importado = MyBase.Columns("imposto_importado")
            Me.columndescricao_ncm = MyBase.Columns("descricao_ncm")
            Me.columnorigem_produto = MyBase.Columns("origem_produto")
            Me.columncnpj_produtor = MyBase.Columns("cnpj_produtor")
            Me.columnselo_controle = MyBase.Columns("selo_controle")
            Me.columnqtd_selo = MyBase.Columns("qtd_selo")
            Me.columngrupo_fiscal = MyBase.Columns("grupo_fiscal")
            Me.columncodigo_fiscal_servico = MyBase.Columns("codigo_fiscal_servico")
            Me.columndescricao_fiscal_servico = MyBase.Columns("descricao_fiscal_servico")
            Me.columnnao_controla_estoque = MyBase.Columns("nao_controla_estoque")
            Me.columndias_vencimento = MyBase.Columns("dias_vencimento")
            Me.columnipi_cst = MyBase.Columns("ipi_cst")
            Me.columnipi_codigo_classeenquadramento = MyBase.Columns("ipi_codigo_classeenquadramento")
            Me.columnipi_cnpjprodutos = MyBase.Columns("ipi_cnpjprodutos")
            Me.columnipi_codigoselo = MyBase.Columns("ipi_codigoselo")
            Me.columnipi_qtdselo = MyBase.Columns("ipi_qtdselo")
            Me.columnipi_codigoenquadramento = MyBase.Columns("ipi_codigoenquadramento")
            Me.columnext_ncm = MyBase.Columns("ext_ncm")
            Me.columncfop_dentro = MyBase.Columns("cfop_dentro")
            Me.columncfop_fora = MyBase.Columns("cfop_fora")
            Me.columncst_entrada = MyBase.Columns("cst_entrada")
            Me.columncfop_entrada = MyBase.Columns("cfop_entrada")
            Me.columncobrar_servico = MyBase.Columns("cobrar_servico")
            Me.columngw_mod_gwfast = MyBase.Columns("gw_mod_gwfast")
            Me.columngw_qtd_gwfast = MyBase.Columns("gw_qtd_gwfast")
            Me.columngw_cobrado = MyBase.Columns("gw_cobrado")
            Me.columniss_codigo_fiscal_proprio = MyBase.Columns("iss_codigo_fiscal_proprio")
            Me.columniss_aliquota = MyBase.Columns("iss_aliquota")
            Me.columniss_icentivo_fiscal = MyBase.Columns("iss_icentivo_fiscal")
            Me.columniss_retido = MyBase.Columns("iss_retido")
            Me.columnqtd_bilheteiro = MyBase.Columns("qtd_bilheteiro")
            Me.columnmod_bilheteiro = MyBase.Columns("mod_bilheteiro")
            Me.columncodigo_referencia = MyBase.Columns("codigo_referencia")
            Me.columngrupo_fiscal_nfe = MyBase.Columns("grupo_fiscal_nfe")
            Me.columnproduto_balanca = MyBase.Columns("produto_balanca")
            Me.columnreceita_produto = MyBase.Columns("receita_produto")
            Me.columncodigo_departamento = MyBase.Columns("codigo_departamento")
            Me.columncodigo_etiqueta = MyBase.Columns("codigo_etiqueta")
        End Sub
        
    End Class
    
End Class
