''' <summary>
''' Named integer codes are grouped into many small enumerations. Every member has an explicit
''' value, so the numbers are fixed: renaming a member keeps its integer, but renumbering changes
''' what any conversion to or from Integer sees. Several enums give one value two names. Several
''' start at 1 or skip numbers, so an enum's default of 0 or a plain loop index does not always map
''' to a named member. Some pairs of enums repeat the same values under different type names.
''' </summary>
Public Enum ComissaoModoPagamento
    A_VISTA = 0
    PARCELADO = 1
    LANCAMENTO_UNICO = 2
    COM_PARCELAMENTO = 3
End Enum

Public Enum ComissaoTipoComissao
    FIXA = 0
    PARCELADA = 1
    AVANCADA = 2
End Enum

Public Enum ComissaoVenda
    VENDA_BRUTA = 0
    VENDA_LIQUIDA = 1
    TOTAL_VENDA = 2
    CUSTO = 3
End Enum

''' <summary>
''' Values run from 0 to 35 with no gaps, so every integer in that range converts to a named member;
''' a member added at the end keeps the run unbroken only if it takes 36.
''' </summary>
Public Enum FormularioProcura
    ARQUIVO_DIGITAL_CADASTRO = 0
    ARQUIVO_DIGITAL_INSERSAO = 1
    ARQUIVO_DIGITAL_INSERSAO_PESQUISA = 2
    CADASTRO_PRODUTO_MONTADO = 3
    CADASTRO_PRODUTO_TAMANHO = 4
    CLIENTE = 5
    FINANCEIRO_CONTAS_MENSAIS = 6
    FORM_ORCAMENTO_TRANSFERENCIA = 7
    GESTOR_LICENCA_GW = 8
    NFE_DOCUMENTO_REFERENCIADO = 9
    NFE_DUPLICACAO = 10
    NFE_EMISSAO_DESTINATARIO = 11
    NFE_EMISSAO_ORCAMENTO = 12
    NFE_EMISSAO_PRODUTO = 13
    NFE_EMISSAO_TRANSPORTADORA = 14
    NFE_FORNECEDOR = 15
    NFE_PRODUTO = 16
    NFE_REFERENCIADO = 17
    NFE_TRANSPORTADORA = 18
    ORCAMENTO_CLIENTE = 19
    ORCAMENTO_GESTOR = 20
    ORCAMENTO_LANCAMENTO_CLIENTE = 21
    ORCAMENTO_LANCAMENTO_PRODUTO = 22
    ORCAMENTO_PRODUTO = 23
    ORCAMENTO_RECEITA_DESPESA = 24
    ORCAMENTO_TRANSFERENCIA = 25
    PRODUTO_ECOMMERCE = 26
    PRODUTO_ECOMMERCE_ADICIONAIS = 27
    PRODUTO_SUBPRODUTO = 28
    PRODUTO_VENDA = 29
    SUPORTE_ATENDIMENTO = 30
    SUPORTE_ATENDIMENTO_AGENDA = 31
    SUPORTE_GESTOR = 32
    SUPORTE_GESTOR_CODIGO_CLIENTE = 33
    USUARIOS_CLIENTES = 34
    USUARIOS_REVENDA_CLIENTES = 35
End Enum

''' <summary>
''' Values are positions 0 to 17, not the numbers written in the member names: ICMS10 is 1 and
''' ICMSSN101 is 11, so parsing the digits out of a name does not give its value.
''' </summary>
Public Enum GrupoICMS
    ICMS00 = 0
    ICMS10 = 1
    ICMS20 = 2
    ICMS30 = 3
    ICMS40 = 4
    ICMS51 = 5
    ICMS60 = 6
    ICMS70 = 7
    ICMS90 = 8
    ICMSPart = 9
    ICMSST = 10
    ICMSSN101 = 11
    ICMSSN102 = 12
    ICMSSN103 = 13
    ICMSSN201 = 14
    ICMSSN202 = 15
    ICMSSN500 = 16
    ICMSSN900 = 17
End Enum

Public Enum LocalOperacaoFinanceiro
    CONTAS = 0
    TRANSFERENCIA = 1
    ACERTOS = 2
    DESCOMPENSACAO = 3
End Enum

Public Enum NFeConsumidorFinal
    NAO = 0
    SIM = 1
End Enum

''' <summary>
''' This enum starts at 1, so an unassigned variable of this type holds 0, which has no name here;
''' the same holds for every enum below whose first member is 1 or higher.
''' </summary>
Public Enum NFeDestino
    OPERACAO_INTERNA = 1
    OPERACAO_INTERESTADUAL = 2
    OPERACAO_EXTERIOR = 3
End Enum

Public Enum NFeEvento
    CARTA_CORRECAO = 0
    CANCELAMENTO_NFE = 1
End Enum

Public Enum NFeFinalidadeEmissao
    NORMAL = 1
    COMPLEMENTAR = 2
    AJUSTE = 3
    DEVOLUCAO = 4
End Enum

Public Enum NFeFormatoImpressao
    SEM_DANFE = 0
    NORMAL_RETRATO = 1
    NORMAL_PAISAGEM = 2
    SIMPLIFICADO = 3
    NFCE = 4
    NFCE_EMAIL = 5
End Enum

Public Enum NFeFrete
    POR_CONTA_EMITENTE = 0
    POR_CONTA_DESTINATARIO_EMITENTE = 1
    POR_CONTA_TERCEIRO = 2
    ''' <summary>
    ''' SEM_FRETE is 9, which leaves 3 to 8 unnamed; a cast from an integer in that gap gives an
    ''' unnamed value rather than an error, and Enum.IsDefined returns False for it.
    ''' </summary>
    SEM_FRETE = 9
End Enum

Public Enum NFeIncluirProdutoTotal
    NAO_COMPOE = 0
    COMPOE = 1
End Enum

Public Enum NFeIndicadorConsumidorFinal
    NAO = 0
    CONSUMIDOR_FINAL = 1
End Enum

Public Enum NFeIndicadorIE
    CONTRIBUINTE_ICMS = 1
    ISENTO = 2
    ''' <summary>
    ''' Values 3 to 8 are unnamed, so only 1, 2 and 9 are defined here.
    ''' </summary>
    NAO_CONTRIBUINTE = 9
End Enum

Public Enum NFeIndicadorPresenca
    NAO_APLICA = 0
    OPERACAO_PRESENCIAL = 1
    INTERNET = 2
    TELEATENDIMENTO = 3
    NFCE_ENTREGA_DOMICILIO = 4
    ''' <summary>
    ''' Values 5 to 8 are skipped before NAO_PRESENCIAL.
    ''' </summary>
    NAO_PRESENCIAL = 9
End Enum

Public Enum NFeSoftwareEmissao
    APLICATIVO_CONTRIBUINTE = 0
    AVULSO_FISCO = 1
    SITE_FISCO = 2
    APLICATIVO_FISCO = 3
End Enum

Public Enum NFeTipoEmissao
    NORMAL = 1
    CONTINGENCIA_FS_IA = 2
    CONTINGENCIA_SCAN = 3
    CONTINGENCIA_DPEC = 4
    CONTINGENCIA_FS_DA = 5
    CONTINGENCIA_SVC_AN = 6
    CONTINGENCIA_SVC_RS = 7
    ''' <summary>
    ''' Value 8 is skipped, so converting 8 gives an unnamed member.
    ''' </summary>
    CONTINGENCIA_OFFLINE = 9
End Enum

''' <summary>
''' NfeAmbiente and NfeHambiente hold the same two values, so converting one to the other through
''' its integer keeps the meaning.
''' </summary>
Public Enum NfeAmbiente
    PROCUCAO = 1
    HOMOLOGACAO = 2
End Enum

Public Enum NfeFormaPagamento
    PAGAMENTO_A_VISTA = 0
    PAGAMENTO_PRAZO = 1
    OUTROS = 2
End Enum

Public Enum NfeHambiente
    PRODUCAO = 1
    HOMOLOGACAO = 2
End Enum

Public Enum NfeModeloDocumento
    ''' <summary>
    ''' Only 55 and 65 are defined, so converting 0 or 1 gives no named member.
    ''' </summary>
    NFE = 55
    NFCE = 65
End Enum

Public Enum NfeTipoOperacao
    ENTRADA = 0
    SAIDA = 1
End Enum

Public Enum OpcaoConsulta
    CODIGO = 0
    NOME_FANTASIA = 1
    SOBRENOME_RAZAO = 2
    CNPJ = 3
End Enum

Public Enum OpcaoFluxoCaixa
    DETALHADO = 0
    AGRUPADO = 1
End Enum

Public Enum OpcaoOrcamentoTransferencia
    ENTRADA = 0
    SAIDA = 1
    ''' <summary>
    ''' These two names repeat the values of ENTRADA and SAIDA; ToString on 0 or 1 may return either
    ''' name, so comparisons should use values, not names.
    ''' </summary>
    EntradaOrcamento = 0
    SaidaOrcamento = 1
End Enum

Public Enum OperadorEstoque
    ENTRADA = 0
    SAIDA = 1
End Enum

Public Enum OrcamentoSituacao
    PENDENTE = 0
    FINALIZADO = 1
    FINALIZADO_ORCAMENTO = 2
    FATURADO = 3
    FINANCEIRO_NFE = 4
    ORCAMENTO_TRANSFERENCIA_PRODUTO = 5
    FINALIZADOFATURADO = 6
    FINALIZADONAOFATURADO = 7
    NAOFINALIZADO = 8
    TODOS = 9
    FINALIZADOEMABERTO = 10
End Enum

Public Enum PlanoContaSelecao
    PLANO1 = 0
    PLANO2 = 1
    PLANO3 = 2
    PLANO4 = 3
    TODOS = 4
End Enum

Public Enum ProdutoOrigemMercadoria
    NACIONAL = 0
    ESTRANGEIRA_IMPORTACAO_DIRETA = 1
    ESTRANGEIRA_MERCADO_INTERNO = 2
    NACIONAL_CONTEUDO_IMPORTADO = 3
    NACIONAL_AJUSTE = 4
    NACIONAL_COUNTEUDO_40_IMPORTADO = 5
    ESTRANGEIRA_IMPORTACAO_DIRETA_SEM_SIMILAR_NACIONAL = 6
    ESTRANGEIRA_CAMEX = 7
    NACIONAL_70_IMPORTADO = 8
End Enum

''' <summary>
''' RegimeEmpresa and RegimeTributario share the values 0 and 1.
''' </summary>
Public Enum RegimeEmpresa
    SimplesNacional = 0
    RegimeNormal = 1
End Enum

Public Enum RegimeTributario
    SIMPLES_NACIONAL = 0
    REGIME_NORMAL = 1
End Enum

Public Enum SelecaoPlanoContaDre
    PLANO1 = 0
    PLANO2 = 1
    PLANO3 = 2
    PLANO4 = 3
    NENHUM = 4
End Enum

Public Enum SetorCadastro
    BANCOS = 0
    CLIENTES = 1
    FORNECEDORES = 2
    FUNCIONARIOS = 3
    RECEBIMENTOS = 4
    TRANSFERENCIA = 5
    ''' <summary>
    ''' FORNECEDOR and FORMA_RECEBIMENTO repeat the values of FORNECEDORES (2) and RECEBIMENTOS (4),
    ''' so a Case for one name also matches the other.
    ''' </summary>
    FORNECEDOR = 2
    FORMA_RECEBIMENTO = 4
End Enum

''' <summary>
''' This enum starts at 1, so 0 is unnamed.
''' </summary>
Public Enum SetorCadastroContatos
    Fornecedores = 1
    Banco = 2
    Operadores = 3
    Clientes = 4
    Entregadores = 5
    revenda = 6
    ''' <summary>
    ''' BANCOS is an alias of Banco and equals 2.
    ''' </summary>
    BANCOS = Banco
End Enum

Public Enum SetorEmail
    NFE_EMISSAO = 0
    NFE_GESTOR_DANFE_XML = 1
    ORCAMENTO_ENVIO = 2
    AVULSO = 3
    ''' <summary>
    ''' These three names alias earlier members and share their values.
    ''' </summary>
    Nfe = NFE_EMISSAO
    NfeGestorDanfeXml = NFE_GESTOR_DANFE_XML
    Orcamento = ORCAMENTO_ENVIO
    ''' <summary>
    ''' VisualizadorPdf needs its explicit 4: without it VB would assign Orcamento + 1 = 3, the
    ''' value of AVULSO.
    ''' </summary>
    VisualizadorPdf = 4
End Enum

Public Enum SetorFavoritosEstoque
    SOLICITACAO_MERCADORIA = 1
    REQUISICAO_MERCADORIA = 2
    SOLICITACAO_TRANSFERENCIA = 3
    TRANSFERENCIA_ESTOQUE = 4
    REQUISICAO_MERCADORIA_ENTRADA = 5
    TRANSFERENCIA_ESTOQUE_FAVORITO = 6
End Enum

Public Enum SetorFinanceiro
    CREDITO = 0
    DEBITO = 1
End Enum

Public Enum SetorGrafico
    PRODUTO = 0
    SUBGRUPO = 1
    VENDEDOR = 2
    Descricao = PRODUTO
    ''' <summary>
    ''' Grupo needs its explicit 3: without it VB would assign Descricao + 1 = 1, the value of
    ''' SUBGRUPO.
    ''' </summary>
    Grupo = 3
End Enum

Public Enum SetorGridFonte
    FINANCEIRO_FATURAMENTO = 0
    GESTO_SISTEMA_GW = 1
    PROCURA_GERAL = 2
    FICHA_KARDEX = 3
    POSICAO_ESTOQUE = 4
    NFE_CONFIGURACAO = 5
    NFE_EMISSAO_PRODUTO = 6
    EMAIL_ENVIO = 7
    NFE_GESTOR_NOTAS = 8
    NFE_GESTOR_INUTILIZACAO = 9
    FLUXO_CAIXA = 10
    ORCAMENTO_LANCAMENTO_PRODUTO = 11
    ''' <summary>
    ''' From here on every name aliases a member above and shares its value.
    ''' </summary>
    RELATORIO_FINANCEIRO = FINANCEIRO_FATURAMENTO
    GESTOR_GW_BUSCA = GESTO_SISTEMA_GW
    NFE_MONITORAMENTO_CONFIGURACAO = NFE_CONFIGURACAO
    NFE_GESTOR_NOTAS_FISCAIS = NFE_GESTOR_NOTAS
    FLUXO_DE_CAIXA = FLUXO_CAIXA
    LANCAMENTO_PRODUTO_ORCAMENTO = ORCAMENTO_LANCAMENTO_PRODUTO
End Enum

Public Enum SetorImpressoras
    ARGOX_OS214PLUS = 0
End Enum

Public Enum SetorOperacao
    REQUISICAO_SAIDA = 0
    REQUISICAO_PERDA = 1
    REQUISICAO_ENTRADA = 2
    PRODUTO_VENDA_COMPRA = 3
    PRODUTO_TRANSFERENCIA = 4
    PRODUTO_PRODUCAO = 5
    PRODUCAO_PRODUTO = 6
    INVENTARIO = 7
    FECHAMENTO_DE_CAIXA = 8
    COMPRAS = 9
    OUTROS = 10
    ORCAMENTO_TRANSFERENCIA = 11
    PERDA_MERCADORIA = 12
    CONSUMO_MERCADORIA = 13
    ORCAMENTO = 14
End Enum

Public Enum SetorPizzaSelecao
    MONTAGEM = 0
    BORDA = 1
    MASSA = 2
    ADICIONAIS = 3
    ''' <summary>
    ''' Each PIZZA-style name aliases the plain member with the same value.
    ''' </summary>
    MONTAGEM_PIZZA = MONTAGEM
    PIZZA_BORDAS = BORDA
    PIZZA_MASSAS = MASSA
    PIZZA_ADICIONAIS = ADICIONAIS
End Enum

Public Enum SetorProcura
    CADASTRO_CLIENTE = 0
    CADASTRO_FORNECEDORES = 1
    CADASTRO_PRODUTO = 2
    CADASTRO_OPERADOR = 3
    CADASTRO_REVENDA = 4
    NFE = 5
    TRANSPORTADORA = 6
    ORCAMENTOS = 7
    ORCAMENTOS_TRANSFERENCIA_PRODUTO = 8
    ORCAMENTOS_GESTOR = 9
    ''' <summary>
    ''' From here every name is an alias: for example, ORCAMENTO and ORCAMENTOP1 both equal
    ''' ORCAMENTOS (7), and FINANCEIRO and ORCAMENTORD both equal ORCAMENTOS_GESTOR (9).
    ''' </summary>
    CLIENTE = CADASTRO_CLIENTE
    FORNECEDOR = CADASTRO_FORNECEDORES
    PRODUTO = CADASTRO_PRODUTO
    OPERADOR = CADASTRO_OPERADOR
    REVENDA = CADASTRO_REVENDA
    NFE_ENTRADA = NFE
    ORCAMENTO = ORCAMENTOS
    ORCAMENTOP1 = ORCAMENTOS
    ORCAMENTO_TRANSFERENCIA_PRODUTO = ORCAMENTOS_TRANSFERENCIA_PRODUTO
    ORCAMENTOP2 = ORCAMENTOS_TRANSFERENCIA_PRODUTO
    FINANCEIRO = ORCAMENTOS_GESTOR
    ORCAMENTORD = ORCAMENTOS_GESTOR
End Enum

Public Enum SetorProcuraTransportadora
    RAZAO = 0
    FANTASIA = 1
    CNPJ = 2
End Enum

Public Enum SetorReferenciaConta
    FECHAMENTO_CAIXA = 0
    PAGAMENTO_COMISSAO = 1
    OS_CUSTOS_OPERACIONAL = 2
    ORCAMENTOS = 3
    COMPRAS = 4
    VENDAS = 5
    TRANSFERENCIA = 6
End Enum

Public Enum SetorRelatorioFavorito
    FINANCEIRO_RELATORIO_CONTAS = 0
    FINANCEIRO_RELATORIO_TAXAS = 1
    FATURAMENTO_RELATORIO = 2
    VENDA_PRODUTOS_VENDIDOS = 3
    FINANCEIRO_RELATORIO_COMISSAO = 4
    RELATORIO_CADASTRO_PRODUTO = 5
    RELATORIO_COMPRAS = 6
    PRODUTOS_NAO_VENDIDOS = 7
    PRODUTO_MARKUP = 8
    RELATORIO_ESTOQUE_PRODUCAO = 9
    COUVERT_MEDIO = 10
    CUPONS_DE_VENDAS = 11
    RELATORIO_INVENTARIO = 12
End Enum

Public Enum SetorVendaFinanceiro
    PDV = 0
    CONCILIADO = 1
End Enum

Public Enum SituacaoConta
    PENDENTE = 0
    COMPENSADA = 1
    TODAS = 2
    VENCIDAS = 3
    EXCLUIDAS = 4
End Enum

Public Enum TipoPessoa
    FISICA = 0
    JURIDICA = 1
End Enum

Public Enum TipoProdutoServico
    PRODUTO = 0
    SERVICO = 1
End Enum

Public Enum TiposProdutoCadastro
    INTEIRO = 0
    PIZZA = 1
    COMBO = 2
    MONTAGEM = 3
End Enum

Public Enum UnidadeProduto
    VENDA = 0
    COMPRA = 1
End Enum
