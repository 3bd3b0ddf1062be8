Imports System.Data.SqlClient

Partial Public Class cls_produto_venda

#Region "Variaveis"
    'codigo
    ''Propriedades do plano de contas

#End Region

#Region "Function"

    Public Function CarregaVariaveisProdutoSelecionado(CodigoProdutoSelecionado As String, Optional parametroOpcional As String = "") As Boolean
        Try
            If IsNumeric(CodigoProdutoSelecionado) Then
                If IsNothing(utilitarios) Then
                    utilitarios = New cls_utilitarios
                End If
                Dim dt As New DataTable
                dt = utilitarios.RealizaConexaoBd("select * from gw_produto where excluido=0 and idloja='" & Replace(Replace(IdLojaCadastro, "\", "\\"), "'", "''") & "' and codigo='" & CodigoProdutoSelecionado & "'" & parametroOpcional)
                If dt.Rows.Count > 0 Then
                    Licenca.Ecommerce = CBool(dt.Rows(0)("gw_ecommerce"))
                    Licenca.ModoGerencial = CBool(dt.Rows(0)("gw_modulo_gerencial"))
                    _descricaoProdutoEcommerce = CStr(dt.Rows(0)("descricao_ecommerce"))
                    _tabelaEcommerce = CStr(dt.Rows(0)("tabela_preco_ecommerce"))
                    _ecommerce = CBool(dt.Rows(0)("loja_virtual"))

                    ''TRECHO QUE TRAZ O IPI DO PRODUTO SELECIONADO
                    _grupoIpi = CStr(dt.Rows(0)("grupo_ipi"))
                    _aliquotaIpi = CDec(dt.Rows(0)("aliquota_ipi"))
                    Montado.Montado = CBool(dt.Rows(0)("produto_motado"))
                    _obsProduto = CStr(dt.Rows(0)("obs_produto"))

                    'TRECHO QUE TRAZ AS LICENCAS DOS PRODUTOS
                    Licenca.Mesa = CBool(dt.Rows(0)("gw_mod_mesa"))
                    Licenca.MesaQtd = CInt(dt.Rows(0)("gw_qtd_mesa"))

                    Licenca.Cartao = CBool(dt.Rows(0)("gw_mod_cartao"))
                    Licenca.CartaoQtd = CInt(dt.Rows(0)("gw_qtd_cartao"))

                    Licenca.Delivery = CBool(dt.Rows(0)("gw_mod_delivery"))
                    Licenca.DeliveryQtd = CInt(dt.Rows(0)("gw_qtd_delivery"))

                    Licenca.Balcao = CBool(dt.Rows(0)("gw_mod_balcao"))
                    Licenca.BalcaoQtd = CInt(dt.Rows(0)("gw_qtd_balcao"))

                    Licenca.Bilheteiro = CBool(dt.Rows(0)("gw_bilheteiro"))
                    Licenca.bilheteiroQtd = CInt(dt.Rows(0)("gw_bilheteiro_qtd"))

                    Licenca.MesaLancamento = CInt(dt.Rows(0)("gw_mod_mesalancamento"))
                    Licenca.MesaLancamentoQtd = CInt(dt.Rows(0)("gw_qtd_mesalancamento"))

                    Licenca.CartaoLancamento = CBool(dt.Rows(0)("gw_mod_cartaolancamento"))
                    Licenca.CartaoLancamentoQtd = CInt(dt.Rows(0)("gw_qtd_cartaolancamento"))

                    Licenca.DeliveryLancamento = CBool(dt.Rows(0)("gw_mod_deliverylancamento"))
                    Licenca.DeliveryLancamentoQtd = CInt(dt.Rows(0)("gw_qtd_deliverylancamento"))

                    Licenca.MicroTerminal = CBool(dt.Rows(0)("gw_mod_mt"))
                    Licenca.MicroTerminalQtd = CInt(dt.Rows(0)("gw_qtd_mt"))

                    Licenca.Fast = CBool(dt.Rows(0)("gw_mod_gwfast"))
                    Licenca.FastQtd = CInt(dt.Rows(0)("gw_qtd_gwfast"))

                    Licenca.Tablet = CBool(dt.Rows(0)("gw_mod_tablet"))
                    Licenca.TabletQtd = CInt(dt.Rows(0)("gw_qtd_tablet"))

                    Licenca.ConsultaPreco = CBool(dt.Rows(0)("gw_mod_consultapreco"))
                    Licenca.ConsultaPrecoQtd = CInt(dt.Rows(0)("gw_qtd_consultapreco"))

                    Licenca.CheckOut = CBool(dt.Rows(0)("gw_checkout"))
                    Licenca.CheckOutQtd = CInt(dt.Rows(0)("gw_checkout_qtd"))

                    Licenca.MultEmpresa = CBool(dt.Rows(0)("gw_mod_multempresa"))
                    Licenca.MultEmpresaQtd = CInt(dt.Rows(0)("gw_qtd_multempresa"))

                    Licenca.GestorLight = CBool(dt.Rows(0)("gw_mod_gestolight"))
                    Licenca.GestorLightQtd = CInt(dt.Rows(0)("gw_qtd_gestolight"))

                    Licenca.GestorFull = CBool(dt.Rows(0)("gw_mod_gestofull"))
                    Licenca.GestorfullQtd = CInt(dt.Rows(0)("gw_qtd_gestofull"))


                    Licenca.GestorOrcamento = CBool(dt.Rows(0)("gw_mod_orcamento"))
                    Licenca.GestorOrcamentoQtd = CInt(dt.Rows(0)("gw_qtd_orcamento"))


                    Licenca.GestorServico = CBool(dt.Rows(0)("gw_mod_suporte"))
                    Licenca.GestorServicoQtd = CInt(dt.Rows(0)("gw_qtd_suporte"))

                    Licenca.GestorNFe = CBool(dt.Rows(0)("gw_nfe"))
                    Licenca.GestorNFeQtd = CInt(dt.Rows(0)("gw_nfe_qtd"))

                    'tela cadastraproduto:
                    Licenca.Instalacao = CBool(dt.Rows(0)("gw_ser_instalacao"))
                    Licenca.Treinamento = CBool(dt.Rows(0)("gw_ser_treinamento"))
                    Licenca.Acompanhamento = CBool(dt.Rows(0)("gw_ser_aconpanhamento"))
                    Licenca.Consultoria = CBool(dt.Rows(0)("gw_ser_consultoria"))

                    _ipiClasse = CStr(dt.Rows(0)("ipi_codigo_classeenquadramento"))
                    _ipiCnpjProdutor = CStr(dt.Rows(0)("ipi_cnpjprodutos"))
                    _ipiCodigoSelo = CStr(dt.Rows(0)("ipi_codigoselo"))
                    _ipiQtdSelo = CStr(dt.Rows(0)("ipi_qtdselo"))
                    _ipiCodigoEnquadramento = CStr(dt.Rows(0)("ipi_codigoenquadramento"))

                    _codigoCest = CStr(dt.Rows(0)("codigo_cest"))
                    DescricaoProduto = CStr(dt.Rows(0)("descricao"))
                    CodigoReferencia = CStr(dt.Rows(0)("codigo_referencia"))
                    UnidadeVenda = CStr(dt.Rows(0)("und_venda"))
                    SetorImpressao = CStr(dt.Rows(0)("impressao"))
                    PrecoVenda = CStr(dt.Rows(0)("valor_venda"))
                    Grupo = CStr(dt.Rows(0)("grupo"))
                    SubGrupo = CStr(dt.Rows(0)("subgrupo"))
                    ChkEstoque = CStr(dt.Rows(0)("nao_visualizar"))
                    ChkServico = CStr(dt.Rows(0)("servico"))
                    ChkProducao = CStr(dt.Rows(0)("producao"))
                    Producao = CBool(dt.Rows(0)("producao"))


                    ChkSoftwareGw = CStr(dt.Rows(0)("software_gw"))
                    _softwareGw = CBool(dt.Rows(0)("software_gw"))

                    ChkSoftwareCobrado = CStr(dt.Rows(0)("gw_cobrado"))
                    UnidadeCompra = CStr(dt.Rows(0)("und_compra"))
                    _precoCompra = CStr(dt.Rows(0)("preco_compra"))
                    FatorProduto = CStr(dt.Rows(0)("fator_conversao"))
                    EstoqueMinimo = CStr(dt.Rows(0)("qtd_estoque_minima"))
                    TributoProduto = CStr(dt.Rows(0)("tributo"))
                    AliquotaProduto = CStr(dt.Rows(0)("alicota"))
                    IatProduto = CStr(dt.Rows(0)("ecf_iat"))
                    IpttProduto = CStr(dt.Rows(0)("ecf_iptt"))
                    GrupoFiscalSat = CStr(dt.Rows(0)("grupo_fiscal"))
                    OrigemMercadoria = CStr(dt.Rows(0)("origem_produto"))
                    CodigoNcm = CStr(dt.Rows(0)("codigo_ncm"))
                    CodigoIssFederal = CStr(dt.Rows(0)("codigo_fiscal_servico"))
                    CodigoIssMunicipal = CStr(dt.Rows(0)("iss_codigo_fiscal_proprio"))
                    CodigoEan = CStr(dt.Rows(0)("ean"))
                    CfopDentro = CStr(dt.Rows(0)("cfop_dentro"))
                    CfopFora = CStr(dt.Rows(0)("cfop_fora"))
                    GrupoFiscalNFe = CStr(dt.Rows(0)("grupo_fiscal_nfe"))
                    _caminhoImagem = CStr(dt.Rows(0)("caminho_img"))
                    _nomeImagemProduto = CStr(dt.Rows(0)("caminho_img"))
                    ChkCobraServico = CStr(dt.Rows(0)("cobrar_servico"))
                    _chkMontagemProduto = CStr(dt.Rows(0)("montagem"))
                    _chkPizza = CStr(dt.Rows(0)("pizza"))
                    _chkPizzaBorda = CStr(dt.Rows(0)("borda"))
                    _chkPizzaMeio = CStr(dt.Rows(0)("meio"))
                    _chkPizzaTerco = CStr(dt.Rows(0)("terco"))
                    _chkPizzaQuarto = CStr(dt.Rows(0)("quarto"))
                    _chkPizzaMassaFina = CStr(dt.Rows(0)("fina"))
                    _chkPizzaMassaMedia = CStr(dt.Rows(0)("media"))
                    _chkPizzaMassaGrossa = CStr(dt.Rows(0)("grossa"))
                    _chkCombo = CStr(dt.Rows(0)("combo"))
                    _despesaPlano1 = CStr(dt.Rows(0)("plano1_compras"))
                    _despesaPlano2 = CStr(dt.Rows(0)("plano2_compras"))
                    _despesaPlano3 = CStr(dt.Rows(0)("plano3_compras"))
                    _despesaPlano4 = CStr(dt.Rows(0)("plano4_compras"))
                    _receitaPlano1 = CStr(dt.Rows(0)("plano1_vendas"))
                    _receitaPlano2 = CStr(dt.Rows(0)("plano2_vendas"))
                    _receitaPlano3 = CStr(dt.Rows(0)("plano3_vendas"))
                    _receitaPlano4 = CStr(dt.Rows(0)("plano4_vendas"))
                    _caminhoDescricaoProduto = CStr(dt.Rows(0)("obs_produto"))
                    _diasVencimento = CStr(dt.Rows(0)("dias_vencimento"))
                    _chkBalanca = CStr(dt.Rows(0)("produto_balanca"))
                    _receitaProduto = CStr(dt.Rows(0)("receita_produto"))
                    _codigoDepartamento = CStr(dt.Rows(0)("codigo_departamento"))
                    _codigoEtiqueta = CStr(dt.Rows(0)("codigo_etiqueta"))
                    _chkServicoGw = CStr(dt.Rows(0)("servico_gw"))
                    _grupoMarkup = CStr(dt.Rows(0)("grupo_markup"))
                    utilitarios = Nothing
                    Return True
                Else
                    Producao = False
                    _grupoIpi = ""
                    _aliquotaProduto = "0"
                    _ipiClasse = ""
                    _ipiCnpjProdutor = ""
                    _ipiCodigoSelo = ""
                    _ipiQtdSelo = ""
                    _ipiCodigoEnquadramento = ""
                    _grupoMarkup = ""
                    _codigoCest = ""
                    _chkServicoGw = ""
                    _codigoReferencia = "0"
                    _precoCompra = ""
                    _chkBalanca = ""
                    _receitaProduto = ""
                    _codigoDepartamento = ""
                    _codigoEtiqueta = ""
                    _diasVencimento = "0"
                    _caminhoDescricaoProduto = ""
                    DescricaoProduto = ""
                    UnidadeVenda = ""
                    SetorImpressao = "NENHUM"
                    PrecoVenda = ""
                    Grupo = ""
                    SubGrupo = ""
                    ChkEstoque = ""
                    ChkServico = ""
                    ChkProducao = ""
                    ChkSoftwareGw = ""
                    ChkSoftwareCobrado = ""
                    UnidadeCompra = ""
                    FatorProduto = ""
                    EstoqueMinimo = ""
                    TributoProduto = ""
                    AliquotaProduto = ""
                    IatProduto = ""
                    IpttProduto = ""
                    GrupoFiscalSat = ""
                    OrigemMercadoria = ""
                    CodigoNcm = ""
                    CodigoIssFederal = ""
                    CodigoIssMunicipal = ""
                    CodigoEan = ""
                    CfopDentro = ""
                    CfopFora = ""
                    GrupoFiscalNFe = ""
                    NomeImagemProduto = ""
                    ChkCobraServico = ""
                    _chkMontagemProduto = ""
                    _chkPizza = ""
                    _chkPizzaBorda = ""
                    _chkPizzaMeio = ""
                    _chkPizzaTerco = ""
                    _chkPizzaQuarto = ""
                    _chkPizzaMassaFina = ""
                    _chkPizzaMassaMedia = ""
                    _chkPizzaMassaGrossa = ""
                    _chkCombo = ""
                    _despesaPlano1 = ""
                    _despesaPlano2 = ""
                    _despesaPlano3 = ""
                    _despesaPlano4 = ""
                    _receitaPlano1 = ""
                    _receitaPlano2 = ""
                    _receitaPlano3 = ""
                    _receitaPlano4 = ""
                    utilitarios = Nothing
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Erro na gravação", ex)
        End Try
    End Function

#End Region
End Class
