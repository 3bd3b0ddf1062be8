Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_perfil))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.cboPerfil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelecionaEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTirarSelecaoTodasEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupSelecaoEmpresa = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupTirarSelecaoEmpresas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.Tab_Perfil = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Estoque = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlEstoque = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEstoque = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chk_relatorio_transferencia_solicitacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_requisicao_solicitacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_solicitacao_transferencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_solicitacao_mercadoria = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_rastreamento_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_requisicao_setor_consumo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_validade = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_transferencia_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_inventario = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_producao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_requisicao_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_setores_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_validade = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_expedicao_produto = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permite_acesso_ficha_kardex = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_transferencia_entre_estoques = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_produto_producao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_gerar_inventario = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_requisicao_mercadorias = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Cadastro = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_Transportadora = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_markup_cadastro = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Codigo_Cest = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_ReajustePreco = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_TabelaPreco = New DevExpress.XtraEditors.CheckEdit()
        Me.chkArquivoFiscal = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_ramo_atividade = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_tipo_contato = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_setor_contato = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_modelo_etiqueta = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_categoria_tributacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_mala_direta = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_categoria_cliente = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerar_codigo_barras = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_markup = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_comissao_orcamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_exportacao_cadastro = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_fornecedores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_setor_estoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_servico_atendimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_bancos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_plano_conta_despesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_plano_conta_receita = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_unidades = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_ficha_tecnica = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_desconto = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_observacoes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_perfil = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_recebimentos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_clientes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_produtos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_setores_impressao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_grupo_subgrupo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_entregadores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_usuarios = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Configuracoes = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_configuracoes = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Vendas = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_imprimir_resumo_movimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAlterarQuantidade = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_baixa_servico_menor = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_transferencia_movimento_mesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_bloquear_desbloquear_cartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_receber_cortesia = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_alterar_status_portal_ecommerce = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_somente_controle_eventos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_calendario_vendas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_reabertura_mesa_cartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_pos_wifi_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_mapa_cartoes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_visualizar_cupons = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cancelarultimo_cupom_recebido = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_incluir_troco = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_area_administrativa_tef = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_tranferencia_comanda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cancelamento_comanda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_reimprimir_fechamento_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_fechamento_servico = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_excluir_produto = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_realizar_retirada_pagamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_central_delivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_visualizar_comissao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_visualizar_movimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_transferencia_mesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_aplicar_desconto = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_fechamento_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_abertura_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_caixa_delivery = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Relatorio_Vendas = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_Produto_Nao_Vendido = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_resumo_movimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_cortesia = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_couvert_medio = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_vendas_compras = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_troco_extra = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_produtos_cancelados = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_descontos_realizados = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_recebimentos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_pegamentos_retiradas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_reabertura_mesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_produtos_transferidos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_mesas_fechadas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_controle_pendura = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_servico_taxas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_vendas_produto = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Relatorio_Cadastro = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_cadastro_produtos_venda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_cliente = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_formar_recebimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_entregador = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_operadores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_grupo_sub = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastro_observacao = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Financeiro = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_Feriados = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Carteira_Bancaria = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerente_virtual = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_financeiro_markup = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_ponto_equilibrio = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_configuracao_dre = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_markup = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_gravacao_comissoes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_visualizar_vendedores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_comissao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_venda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_livro_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_lixeira_sistema = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_controle_aporte_emprestimo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_efetuar_conciliacao_caixas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_realizar_antecipacao_recebiveis = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_fluxo_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acesso_provisionamento_conta = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_excluir_conta = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_compensar_conta = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_lancamento_credito_debito = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Assistencia = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_permitir_cadastrar_tabela_preco = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastrar_centro_custo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastrar_historico_ocorrencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastro_os = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastrar_setores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_visualizar_agenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_excluir_os = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_baixo_os = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_incluir_lista_tecnicos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_central_suporte = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_NFE = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_Nfe_Gestor = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Permitir_Inutilizar_Numeracao_NFE = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Permitir_Carta_Correcao_NFE = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_excluir_NFE_emitida = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Permite_Emitir_NFE = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Configura_NFE = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Gw = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_permitir_alterar_sugestoes_erros = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastro_revenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_cadastro_forma_pgto_revenda = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_calendario = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_operacoes_administrativas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_valores = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_acesso_gestor_Gw = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Documentos = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_permitir_visualizar_documentos_todos_usuarios = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_criacao_documentos = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Orcamento = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_orcamentoVisualizarResumo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_OrcamentoExcluirTrans = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_OrcamentoEstoque = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOrcamentoTransferencia = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_evento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_lancamento_receitas_despesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_controle_entrada = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gestor_Os = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastrar_ordem_servico = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cadastrar_local_evento = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerar_contrato = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_permitir_visualizar_todos_orcamentos = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerar_orcamento = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Compras = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_compras_pedido_avulso = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_compras_cancelar_pedido = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_compras_autoriza = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_notas_fiscais = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_cotacoes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_relatorio_solicitacoes = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_analise_compra = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerenciamento_notas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_entrada_nota_fiscal = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_emissao_nota_fiscal = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_calendario_contas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_cotacao_compras = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_solicitacao_compras = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_requisicao_compras = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Relatorio_Financeiro = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_ReceitasDespesas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_taxa_cartao_ticket_boleto = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_balanco = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_conciliacao_caixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_aporte_emprestimo = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_descompensacao_contas = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_acertos_bancarios = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_transferencia_bancaria = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_antecipacao_recebiveis = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_gerenciamento_contas = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Gestor_Status = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_acesso_geral_status = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_faturamento_compras = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_visualizar_receitas_despesas_pendentes_ano = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_visualizar_receitas_despesas_realizada_ano = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Controle_Empresas = New DevExpress.XtraTab.XtraTabPage()
        Me.btnTirarSelecaoEmpresas = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelecionaTodasEmpresas = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControleEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Aba_Bilheiro = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_bilheteiro_gerar_ingresso = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Imposto = New DevExpress.XtraTab.XtraTabPage()
        Me.chk_IssMunicipal = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_IssFederal = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_NaturezaOperacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Ncm = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Cfop = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_RegimeTributario = New DevExpress.XtraEditors.CheckEdit()
        Me.Aba_Arquivo_Digital = New DevExpress.XtraTab.XtraTabPage()
        Me.chkArquivoModificar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkArquivoMovimentar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncluirArquivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExcluirArquivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVisualizarArquivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCadastroArquivo = New DevExpress.XtraEditors.CheckEdit()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grdControlUsuarios = New DevExpress.XtraGrid.GridControl()
        Me.grdViewUsuario = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chk_perfil_master = New DevExpress.XtraEditors.CheckEdit()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.chkFianceiroDepartamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOrcamentoGestor = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOrcamentoCancelar = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.cboPerfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Perfil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Perfil.SuspendLayout()
        Me.Aba_Estoque.SuspendLayout()
        CType(Me.grdControlEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_transferencia_solicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_requisicao_solicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_solicitacao_transferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_solicitacao_mercadoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_rastreamento_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_requisicao_setor_consumo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_validade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_transferencia_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_inventario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_producao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_requisicao_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_setores_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_validade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_expedicao_produto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permite_acesso_ficha_kardex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_transferencia_entre_estoques.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_produto_producao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_gerar_inventario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_requisicao_mercadorias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Cadastro.SuspendLayout()
        CType(Me.chk_Transportadora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_markup_cadastro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Codigo_Cest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_ReajustePreco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_TabelaPreco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArquivoFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_ramo_atividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_tipo_contato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_setor_contato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_modelo_etiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_categoria_tributacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_mala_direta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_categoria_cliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerar_codigo_barras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_markup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_comissao_orcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_exportacao_cadastro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_fornecedores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_setor_estoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_servico_atendimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_bancos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_plano_conta_despesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_plano_conta_receita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_unidades.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_ficha_tecnica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_desconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_observacoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_perfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_recebimentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_clientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_produtos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_setores_impressao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_grupo_subgrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_entregadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_usuarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Configuracoes.SuspendLayout()
        CType(Me.chk_configuracoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Vendas.SuspendLayout()
        CType(Me.chk_imprimir_resumo_movimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlterarQuantidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_baixa_servico_menor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_transferencia_movimento_mesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_bloquear_desbloquear_cartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_receber_cortesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_alterar_status_portal_ecommerce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_somente_controle_eventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_calendario_vendas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_reabertura_mesa_cartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_pos_wifi_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_mapa_cartoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_visualizar_cupons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cancelarultimo_cupom_recebido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_incluir_troco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_area_administrativa_tef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_tranferencia_comanda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cancelamento_comanda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_reimprimir_fechamento_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_fechamento_servico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_excluir_produto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_realizar_retirada_pagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_central_delivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_visualizar_comissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_visualizar_movimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_transferencia_mesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_aplicar_desconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_fechamento_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_abertura_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_caixa_delivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Relatorio_Vendas.SuspendLayout()
        CType(Me.chk_Produto_Nao_Vendido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_resumo_movimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_cortesia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_couvert_medio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_vendas_compras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_troco_extra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_produtos_cancelados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_descontos_realizados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_recebimentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_pegamentos_retiradas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_reabertura_mesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_produtos_transferidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_mesas_fechadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_controle_pendura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_servico_taxas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_vendas_produto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Relatorio_Cadastro.SuspendLayout()
        CType(Me.chk_cadastro_produtos_venda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_cliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_formar_recebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_entregador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_operadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_grupo_sub.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastro_observacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Financeiro.SuspendLayout()
        CType(Me.chk_Feriados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Carteira_Bancaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerente_virtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_financeiro_markup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_ponto_equilibrio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_configuracao_dre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_markup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_gravacao_comissoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_visualizar_vendedores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_comissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_venda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_livro_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_lixeira_sistema.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_controle_aporte_emprestimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_efetuar_conciliacao_caixas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_realizar_antecipacao_recebiveis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_fluxo_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acesso_provisionamento_conta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_excluir_conta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_compensar_conta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_lancamento_credito_debito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Assistencia.SuspendLayout()
        CType(Me.chk_permitir_cadastrar_tabela_preco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastrar_centro_custo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastrar_historico_ocorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastro_os.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastrar_setores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_visualizar_agenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_excluir_os.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_baixo_os.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_incluir_lista_tecnicos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_central_suporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_NFE.SuspendLayout()
        CType(Me.chk_Nfe_Gestor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Permitir_Inutilizar_Numeracao_NFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Permitir_Carta_Correcao_NFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_excluir_NFE_emitida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Permite_Emitir_NFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Configura_NFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Gw.SuspendLayout()
        CType(Me.chk_permitir_alterar_sugestoes_erros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastro_revenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_cadastro_forma_pgto_revenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_calendario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_operacoes_administrativas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_valores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_acesso_gestor_Gw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Documentos.SuspendLayout()
        CType(Me.chk_permitir_visualizar_documentos_todos_usuarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_criacao_documentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Orcamento.SuspendLayout()
        CType(Me.chk_orcamentoVisualizarResumo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_OrcamentoExcluirTrans.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_OrcamentoEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOrcamentoTransferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_evento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_lancamento_receitas_despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_controle_entrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gestor_Os.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastrar_ordem_servico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cadastrar_local_evento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerar_contrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_permitir_visualizar_todos_orcamentos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerar_orcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Compras.SuspendLayout()
        CType(Me.chk_compras_pedido_avulso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_compras_cancelar_pedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_compras_autoriza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_notas_fiscais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_cotacoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_relatorio_solicitacoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_analise_compra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerenciamento_notas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_entrada_nota_fiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_emissao_nota_fiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_calendario_contas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_cotacao_compras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_solicitacao_compras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_requisicao_compras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Relatorio_Financeiro.SuspendLayout()
        CType(Me.chk_ReceitasDespesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_taxa_cartao_ticket_boleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_balanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_conciliacao_caixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_aporte_emprestimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_descompensacao_contas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_acertos_bancarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_transferencia_bancaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_antecipacao_recebiveis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_gerenciamento_contas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Gestor_Status.SuspendLayout()
        CType(Me.chk_acesso_geral_status.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_faturamento_compras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_visualizar_receitas_despesas_pendentes_ano.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_visualizar_receitas_despesas_realizada_ano.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Controle_Empresas.SuspendLayout()
        CType(Me.grdControleEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Bilheiro.SuspendLayout()
        CType(Me.chk_bilheteiro_gerar_ingresso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Imposto.SuspendLayout()
        CType(Me.chk_IssMunicipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_IssFederal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_NaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Ncm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Cfop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_RegimeTributario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Arquivo_Digital.SuspendLayout()
        CType(Me.chkArquivoModificar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArquivoMovimentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcluirArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVisualizarArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCadastroArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_perfil_master.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFianceiroDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOrcamentoGestor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOrcamentoCancelar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboPerfil
        '
        Me.cboPerfil.Location = New System.Drawing.Point(126, 119)
        Me.cboPerfil.MenuManager = Me.RibbonControl1
        Me.cboPerfil.Name = "cboPerfil"
        Me.cboPerfil.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.cboPerfil.Properties.Appearance.Options.UseFont = True
        Me.cboPerfil.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPerfil.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPerfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPerfil.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPerfil.Size = New System.Drawing.Size(866, 36)
        Me.cboPerfil.TabIndex = 12
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnTodos, Me.btnVoltar, Me.BarStaticItem1, Me.BarButtonItem1, Me.btnSelecionaEmpresas, Me.btnTirarSelecaoTodasEmpresas, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 13
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1004, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnTodos
        '
        Me.btnTodos.Caption = "Habilitar (F6)"
        Me.btnTodos.Glyph = CType(resources.GetObject("btnTodos.Glyph"), System.Drawing.Image)
        Me.btnTodos.Id = 4
        Me.btnTodos.LargeGlyph = CType(resources.GetObject("btnTodos.LargeGlyph"), System.Drawing.Image)
        Me.btnTodos.Name = "btnTodos"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Desabilitar"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnSelecionaEmpresas
        '
        Me.btnSelecionaEmpresas.Caption = "Seleciona Empresa"
        Me.btnSelecionaEmpresas.Glyph = CType(resources.GetObject("btnSelecionaEmpresas.Glyph"), System.Drawing.Image)
        Me.btnSelecionaEmpresas.Id = 9
        Me.btnSelecionaEmpresas.LargeGlyph = CType(resources.GetObject("btnSelecionaEmpresas.LargeGlyph"), System.Drawing.Image)
        Me.btnSelecionaEmpresas.Name = "btnSelecionaEmpresas"
        ToolTipTitleItem1.Text = "Seleciona Empresa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Seleciona todas as empresas da lista de empresas no cadastro de perfil."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnSelecionaEmpresas.SuperTip = SuperToolTip1
        '
        'btnTirarSelecaoTodasEmpresas
        '
        Me.btnTirarSelecaoTodasEmpresas.Caption = "Retirar Seleção " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Empresas"
        Me.btnTirarSelecaoTodasEmpresas.Glyph = CType(resources.GetObject("btnTirarSelecaoTodasEmpresas.Glyph"), System.Drawing.Image)
        Me.btnTirarSelecaoTodasEmpresas.Id = 10
        Me.btnTirarSelecaoTodasEmpresas.LargeGlyph = CType(resources.GetObject("btnTirarSelecaoTodasEmpresas.LargeGlyph"), System.Drawing.Image)
        Me.btnTirarSelecaoTodasEmpresas.Name = "btnTirarSelecaoTodasEmpresas"
        ToolTipTitleItem3.Text = "Tirar Seleção Empresas"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Retira a seleção de todas as empresas da lista no cadastro de perfil." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Obs.:" & _
    " No minimo uma empresa tem que estar selecionada nesse formulário."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnTirarSelecaoTodasEmpresas.SuperTip = SuperToolTip2
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 11
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.rpGroupSelecaoEmpresa, Me.rpGroupTirarSelecaoEmpresas, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnTodos)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'rpGroupSelecaoEmpresa
        '
        Me.rpGroupSelecaoEmpresa.AllowTextClipping = False
        Me.rpGroupSelecaoEmpresa.ItemLinks.Add(Me.btnSelecionaEmpresas)
        Me.rpGroupSelecaoEmpresa.Name = "rpGroupSelecaoEmpresa"
        Me.rpGroupSelecaoEmpresa.ShowCaptionButton = False
        '
        'rpGroupTirarSelecaoEmpresas
        '
        Me.rpGroupTirarSelecaoEmpresas.AllowTextClipping = False
        Me.rpGroupTirarSelecaoEmpresas.ItemLinks.Add(Me.btnTirarSelecaoTodasEmpresas)
        Me.rpGroupTirarSelecaoEmpresas.Name = "rpGroupTirarSelecaoEmpresas"
        Me.rpGroupTirarSelecaoEmpresas.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.BackColor = System.Drawing.SystemColors.Control
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 607)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1004, 25)
        '
        'Tab_Perfil
        '
        Me.Tab_Perfil.Location = New System.Drawing.Point(12, 158)
        Me.Tab_Perfil.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
