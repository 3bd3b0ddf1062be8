' Fills a form's permission checkboxes from one stored profile record. A single routine queries
' the profile table for the current store and the given profile name, skipping rows flagged as
' deleted. It then copies each column of the first matching row into the checkbox paired with it
' by a literal column name. The checkboxes are fields of the same partial form class, and this
' routine only writes their Checked state. Any failure while querying or copying is caught and
' passed to the general error logger, and the form keeps whatever mix of old and new values had
' been set by then.
Imports System.Data.OleDb
Imports MisaLix.mdl_classes
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates


Partial Public Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CARREGAR PERFIL"
    ''' <summary>
    ''' Takes the profile name as given. When no row matches, the method returns without touching
    ''' any checkbox, so the form keeps the ticks it already had instead of being cleared.
    ''' </summary>
    Private Sub CarregarInformacaoPerfil(ByVal Perfil As String)
        ' One handler covers the query and every assignment. A failure at any column stops the
        ' copy there, leaving earlier boxes with the new profile's values and later ones
        ' unchanged.
        Try
            Dim dt As New DataTable
            ' The store id from mdllicenca.Idloja is concatenated without quotes, so its text
            ' becomes a bare literal in the SQL. Only the profile name is escaped with
            ' MySqlHelper.EscapeString, after If turns a Nothing name into a string so the escape
            ' call always receives one. excluido=0 keeps deleted profiles out. Because the query
            ' uses SELECT *, columns are found by name below, so their order in the table does not
            ' matter and extra columns are ignored.
            dt = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_perfil where idloja = " & mdllicenca.Idloja & " and perfil = '" & MySqlHelper.EscapeString(If(Perfil, "")) & "' and excluido=0")
            ' Only Rows(0) is read below. If the same store has duplicate profile names, the query
            ' has no ORDER BY, so the database decides which duplicate is used.
            If dt.Rows.Count > 0 Then

                ' Each Item returns an Object that Visual Basic converts to Boolean on assignment.
                ' A numeric 0 gives False and any other number gives True, so 1 and -1 both tick
                ' the box. A DBNull value cannot be converted and throws, which jumps straight to
                ' the Catch.
                chkOrcamentoCancelar.Checked = dt.Rows(0).Item("orcamento_cancelar_gestor")
                chkOrcamentoGestor.Checked = dt.Rows(0).Item("orcamento_gestor")
                ' Each string literal must equal the column name exactly. If a column is renamed
                ' or removed in the table, Item throws ArgumentException at that line and every
                ' later checkbox keeps its old state.
                chkFianceiroDepartamento.Checked = dt.Rows(0).Item("financeiro_departamento")
                chk_orcamentoVisualizarResumo.Checked = dt.Rows(0).Item("orcamento_resumo")
                chk_OrcamentoExcluirTrans.Checked = dt.Rows(0).Item("orcamento_excluir_transferencia")
                chk_OrcamentoEstoque.Checked = dt.Rows(0).Item("orcamento_estoque")
                chkOrcamentoTransferencia.Checked = dt.Rows(0).Item("orcamento_transferencia")
                chk_Transportadora.Checked = dt.Rows(0).Item("cad_transportadora")
                chk_Nfe_Gestor.Checked = dt.Rows(0).Item("nfe_gestor")
                ' chk_imprimir_resumo_movimento reads imprimir_resumo_mov. That column is separate
                ' from resumo_movimento, read further down for chk_resumo_movimento, and from
                ' orcamento_resumo above, so the three boxes are independent.
                chk_imprimir_resumo_movimento.Checked = dt.Rows(0).Item("imprimir_resumo_mov")
                chk_markup_cadastro.Checked = dt.Rows(0).Item("markup_cadastro")
                chk_Produto_Nao_Vendido.Checked = dt.Rows(0).Item("produtos_nao_vendidos")
                chk_ReceitasDespesas.Checked = dt.Rows(0).Item("receita_despesas")
                chk_Codigo_Cest.Checked = dt.Rows(0).Item("cest_cadastro")
                chk_ReajustePreco.Checked = dt.Rows(0).Item("reajuste_preco")
                chk_TabelaPreco.Checked = dt.Rows(0).Item("produto_tabela_preco")
                chkArquivoFiscal.Checked = dt.Rows(0).Item("arquivo_fiscal")
                ' Controls are paired with columns only by the literal text, not by any likeness
                ' of names. Adding a permission therefore needs both a new column in the query
                ' result and a new line here.
                chk_bilheteiro_gerar_ingresso.Checked = dt.Rows(0).Item("bilheteiro_gerar_ingresso")
                chk_cadastro_usuarios.Checked = dt.Rows(0).Item("cadastro_usuarios")
                ' chk_cadastro_entregadores reads entregadores, while chk_cadastro_entregador in
                ' the report block reads rel_entregadores.
                chk_cadastro_entregadores.Checked = dt.Rows(0).Item("entregadores")
                ' chk_cadastro_grupo_subgrupo reads cadastro_grupo, while chk_cadastro_grupo_sub
                ' below reads rel_grupo_subgrupo.
                chk_cadastro_grupo_subgrupo.Checked = dt.Rows(0).Item("cadastro_grupo")
                chk_cadastro_setores_impressao.Checked = dt.Rows(0).Item("setores_impressao")
                chk_cadastro_produtos.Checked = dt.Rows(0).Item("cadastro_produto")
                ' chk_cadastro_clientes reads cadastro_cliente here, while the similarly named
                ' chk_cadastro_cliente further down reads rel_clientes.
                chk_cadastro_clientes.Checked = dt.Rows(0).Item("cadastro_cliente")
                chk_cadastro_recebimentos.Checked = dt.Rows(0).Item("cadastro_recebimento")
                chk_cadastro_perfil.Checked = dt.Rows(0).Item("cadastro_perfil")
                ' chk_cadastro_observacoes reads cad_obs, while the similarly named
                ' chk_cadastro_observacao below reads rel_lista_observacoes. Edits meant for one
                ' must not be applied to the other.
                chk_cadastro_observacoes.Checked = dt.Rows(0).Item("cad_obs")
                chk_cadastro_desconto.Checked = dt.Rows(0).Item("cad_desconto")
                chk_ficha_tecnica.Checked = dt.Rows(0).Item("ficha_tecnica")
                chk_cadastro_unidades.Checked = dt.Rows(0).Item("cadastro_unidade")
                chk_cadastro_plano_conta_receita.Checked = dt.Rows(0).Item("plano_receita")
                chk_cadastro_plano_conta_despesa.Checked = dt.Rows(0).Item("plano_despesa")
                chk_cadastro_bancos.Checked = dt.Rows(0).Item("cad_bancos")
                chk_cadastro_servico_atendimento.Checked = dt.Rows(0).Item("servico_atendimento")
                chk_cadastro_setor_estoque.Checked = dt.Rows(0).Item("cad_setorestoque")
                chk_cadastro_fornecedores.Checked = dt.Rows(0).Item("cadastro_fornecedores")
                chk_permitir_exportacao_cadastro.Checked = dt.Rows(0).Item("exportacao")
                chk_cadastro_comissao_orcamento.Checked = dt.Rows(0).Item("orcamento_cadcomissao")
                ' chk_markup (markup) and chk_markup_cadastro (markup_cadastro) are separate
                ' flags. The financial block adds chk_gestor_markup and chk_financeiro_markup,
                ' which read analisador_lucro and cadastro_lucro rather than any markup column.
                chk_markup.Checked = dt.Rows(0).Item("markup")
                chk_gerar_codigo_barras.Checked = dt.Rows(0).Item("gerar_codigo_barras")
                chk_cadastro_categoria_cliente.Checked = dt.Rows(0).Item("cadastro_categoria")
                chk_mala_direta.Checked = dt.Rows(0).Item("mala_direta")
                chk_categoria_tributacao.Checked = dt.Rows(0).Item("cad_impostos")
                chk_cadastro_modelo_etiqueta.Checked = dt.Rows(0).Item("modelo_etiqueta")
                chk_cadastro_setor_contato.Checked = dt.Rows(0).Item("cadastro_setor_contato")
                chk_cadastro_tipo_contato.Checked = dt.Rows(0).Item("cadastro_tipo_contato")
                chk_cadastro_ramo_atividade.Checked = dt.Rows(0).Item("cadastro_tipo_ramoatividade")
                chk_configuracoes.Checked = dt.Rows(0).Item("configuracoes")
                '*******************************************

                chk_acesso_caixa_delivery.Checked = dt.Rows(0).Item("caixa_delivery")
                ' The order of these assignments only decides how far the copy gets before a
                ' failure. Lookup is by name, so the table's column order is irrelevant.
                chk_abertura_caixa.Checked = dt.Rows(0).Item("abertura_caixa")
                chk_fechamento_caixa.Checked = dt.Rows(0).Item("fechamento_caixa")
                chk_aplicar_desconto.Checked = dt.Rows(0).Item("aplicar_desconto")
                chk_transferencia_mesa.Checked = dt.Rows(0).Item("transferencia_mesa")
                chk_visualizar_movimento.Checked = dt.Rows(0).Item("visualizar_movimento")
                chk_visualizar_comissao.Checked = dt.Rows(0).Item("visualizar_comissao")
                chk_acesso_central_delivery.Checked = dt.Rows(0).Item("central_delivery")
                chk_realizar_retirada_pagamento.Checked = dt.Rows(0).Item("realizar_retirada")
                chk_excluir_produto.Checked = dt.Rows(0).Item("excluir_produto_venda")
                ' chk_permitir_fechamento_servico is set from the sem_servico column exactly as
                ' stored, with no inversion applied.
                chk_permitir_fechamento_servico.Checked = dt.Rows(0).Item("sem_servico")
                chk_reimprimir_fechamento_caixa.Checked = dt.Rows(0).Item("reimprimir_fechamento")
                chk_permitir_cancelamento_comanda.Checked = dt.Rows(0).Item("cancelar_comanda")
                chk_permitir_tranferencia_comanda.Checked = dt.Rows(0).Item("transferir_comanda")
                chk_permitir_acesso_area_administrativa_tef.Checked = dt.Rows(0).Item("tef_adm")
                chk_incluir_troco.Checked = dt.Rows(0).Item("incluir_troco")
                chk_cancelarultimo_cupom_recebido.Checked = dt.Rows(0).Item("cancelar_ultimocupom")
                chk_visualizar_cupons.Checked = dt.Rows(0).Item("visualizar_cupons")
                chk_mapa_cartoes.Checked = dt.Rows(0).Item("mapa_cartao")
                chk_pos_wifi_caixa.Checked = dt.Rows(0).Item("controle_poswifi")
                ' chk_permitir_reabertura_mesa_cartao reads caixa_reaberturamesa, while
                ' chk_reabertura_mesa in the report block reads rel_reaberturamesa.
                chk_permitir_reabertura_mesa_cartao.Checked = dt.Rows(0).Item("caixa_reaberturamesa")
                '*****************************************************************************************
                chk_calendario_vendas.Checked = dt.Rows(0).Item("orcamento_calendario")
                chk_permitir_acesso_somente_controle_eventos.Checked = dt.Rows(0).Item("orcamento_calendario_somenteeventos")
                chk_permitir_alterar_status_portal_ecommerce.Checked = dt.Rows(0).Item("portal_alterar")
                ' chk_permitir_receber_cortesia reads permitir_cortesia. The report flag
                ' chk_relatorio_cortesia reads relatorio_cortesia separately.
                chk_permitir_receber_cortesia.Checked = dt.Rows(0).Item("permitir_cortesia")
                chk_permitir_bloquear_desbloquear_cartao.Checked = dt.Rows(0).Item("cartao_bloqueio")
                ' chk_permitir_transferencia_movimento_mesa reads transferir_movimentogarcom,
                ' which is distinct from transferencia_mesa behind chk_transferencia_mesa.
                chk_permitir_transferencia_movimento_mesa.Checked = dt.Rows(0).Item("transferir_movimentogarcom")
                chk_permitir_baixa_servico_menor.Checked = dt.Rows(0).Item("baixa_servicomenor")
                chkAlterarQuantidade.Checked = dt.Rows(0).Item("alterar_qtd")

                '******************************************************************************************
                chk_vendas_produto.Checked = dt.Rows(0).Item("rel_vendasproduto")
                ' Most report permissions in this block use the rel_ prefix, but
                ' relatorio_cortesia and resumo_movimento do not, so a search for rel_ alone
                ' misses them.
                chk_servico_taxas.Checked = dt.Rows(0).Item("rel_servicostaxa")
                chk_controle_pendura.Checked = dt.Rows(0).Item("rel_controlependura")
                chk_mesas_fechadas.Checked = dt.Rows(0).Item("rel_mesasfechadas")
                chk_produtos_transferidos.Checked = dt.Rows(0).Item("rel_produtostransferidos")
                chk_reabertura_mesa.Checked = dt.Rows(0).Item("rel_reaberturamesa")
                chk_pegamentos_retiradas.Checked = dt.Rows(0).Item("rel_pagamentoretirada")
                chk_recebimentos.Checked = dt.Rows(0).Item("rel_recebimentos")
                chk_descontos_realizados.Checked = dt.Rows(0).Item("rel_descontosrealizados")
                chk_produtos_cancelados.Checked = dt.Rows(0).Item("rel_produtoscancelados")
                chk_troco_extra.Checked = dt.Rows(0).Item("rel_trocoextra")
                chk_vendas_compras.Checked = dt.Rows(0).Item("rel_vendasxcompras")
                chk_couvert_medio.Checked = dt.Rows(0).Item("rel_couvertmedio")
                chk_relatorio_cortesia.Checked = dt.Rows(0).Item("relatorio_cortesia")
                chk_resumo_movimento.Checked = dt.Rows(0).Item("resumo_movimento")
                ' From here to the end of the block, the controls are named chk_cadastro_... but
                ' each reads a report column with a rel_ prefix.
                chk_cadastro_observacao.Checked = dt.Rows(0).Item("rel_lista_observacoes")
                chk_cadastro_grupo_sub.Checked = dt.Rows(0).Item("rel_grupo_subgrupo")
                chk_cadastro_operadores.Checked = dt.Rows(0).Item("rel_operadores")
                chk_cadastro_entregador.Checked = dt.Rows(0).Item("rel_entregadores")
                chk_cadastro_formar_recebimento.Checked = dt.Rows(0).Item("rel_formasrecebimento")
                chk_cadastro_cliente.Checked = dt.Rows(0).Item("rel_clientes")
                chk_cadastro_produtos_venda.Checked = dt.Rows(0).Item("rel_lista_prod_venda")
                '**********************************************
                chk_permitir_lancamento_credito_debito.Checked = dt.Rows(0).Item("financeiro_lancarconta")
                ' Most financial permissions share the financeiro_ prefix. gestor_comissao,
                ' gestor_visualizartodos, gestor_gerarcomissao, analisador_lucro, config_dre,
                ' ponto_equilibrio, cadastro_lucro and gerente_virtual are in the same group under
                ' other names.
                chk_permitir_compensar_conta.Checked = dt.Rows(0).Item("financeiro_compensarconta")
                chk_permitir_excluir_conta.Checked = dt.Rows(0).Item("financeiro_excluirconta")
                chk_acesso_provisionamento_conta.Checked = dt.Rows(0).Item("financeiro_previsao")
                chk_acesso_fluxo_caixa.Checked = dt.Rows(0).Item("financeiro_fluxocaixa")
                chk_permitir_realizar_antecipacao_recebiveis.Checked = dt.Rows(0).Item("financeiro_antecipacao")
                chk_permitir_efetuar_conciliacao_caixas.Checked = dt.Rows(0).Item("financeiro_conciliarcaixa")
                chk_permitir_acesso_controle_aporte_emprestimo.Checked = dt.Rows(0).Item("financeiro_aporte")
                chk_acesso_lixeira_sistema.Checked = dt.Rows(0).Item("financeiro_lixeira")
                chk_acesso_livro_caixa.Checked = dt.Rows(0).Item("financeiro_livrocaixa")
                chk_gestor_venda.Checked = dt.Rows(0).Item("financeiro_gestorvendas")
                chk_gestor_comissao.Checked = dt.Rows(0).Item("gestor_comissao")
                chk_permitir_visualizar_vendedores.Checked = dt.Rows(0).Item("gestor_visualizartodos")
                chk_permitir_gravacao_comissoes.Checked = dt.Rows(0).Item("gestor_gerarcomissao")
                chk_gestor_markup.Checked = dt.Rows(0).Item("analisador_lucro")
                chk_configuracao_dre.Checked = dt.Rows(0).Item("config_dre")
                chk_ponto_equilibrio.Checked = dt.Rows(0).Item("ponto_equilibrio")
                chk_financeiro_markup.Checked = dt.Rows(0).Item("cadastro_lucro")
                chk_gerente_virtual.Checked = dt.Rows(0).Item("gerente_virtual")

                '*****************************************************************************
                chk_Carteira_Bancaria.Checked = dt.Rows(0).Item("banco_carteira")
                chk_Feriados.Checked = dt.Rows(0).Item("feriados")
                chk_Configura_NFE.Checked = dt.Rows(0).Item("nfe_configuracao")
                ' chk_Permite_Emitir_NFE reads financeiro_nfe rather than an nfe_ column. The
                ' other invoice flags here, and chk_Nfe_Gestor above, use the nfe_ prefix.
                chk_Permite_Emitir_NFE.Checked = dt.Rows(0).Item("financeiro_nfe")
                chk_permitir_excluir_NFE_emitida.Checked = dt.Rows(0).Item("nfe_excluir")
                chk_Permitir_Carta_Correcao_NFE.Checked = dt.Rows(0).Item("nfe_cartacorrecao")
                chk_Permitir_Inutilizar_Numeracao_NFE.Checked = dt.Rows(0).Item("nfe_inutilizar")
                '*****************************************************************************************
                chk_permitir_acesso_central_suporte.Checked = dt.Rows(0).Item("assistencia_central")
                ' All the assistencia_ columns load in this block. Their order within it only
                ' matters for where a failure stops the copy.
                chk_incluir_lista_tecnicos.Checked = dt.Rows(0).Item("assistencia_tecnico")
                chk_permitir_baixo_os.Checked = dt.Rows(0).Item("assistencia_baixa")
                chk_permitir_excluir_os.Checked = dt.Rows(0).Item("assistencia_excluir")
                chk_permitir_visualizar_agenda.Checked = dt.Rows(0).Item("assistencia_agenda")
                chk_permitir_cadastrar_setores.Checked = dt.Rows(0).Item("assistencia_cadsetores")
                chk_permitir_cadastro_os.Checked = dt.Rows(0).Item("assistencia_cados")
                chk_permitir_cadastrar_historico_ocorrencia.Checked = dt.Rows(0).Item("assistencia_cadocorrencia")
                chk_permitir_cadastrar_centro_custo.Checked = dt.Rows(0).Item("assistencia_centrocusto")
                chk_permitir_cadastrar_tabela_preco.Checked = dt.Rows(0).Item("assistencia_tabela")
                '*********************************************************************************
                chk_permitir_acesso_gestor_Gw.Checked = dt.Rows(0).Item("sistema_gestor")
                ' chk_permitir_acesso_gestor_Gw, just above, and these three lines all read
                ' sistema_ columns.
                chk_permitir_acesso_valores.Checked = dt.Rows(0).Item("sistema_valores")
                chk_permitir_operacoes_administrativas.Checked = dt.Rows(0).Item("sistema_adm")
                chk_permitir_acesso_calendario.Checked = dt.Rows(0).Item("sistema_calendario")

                chk_permitir_cadastro_forma_pgto_revenda.Checked = dt.Rows(0).Item("revenda_pagamento")
                chk_permitir_cadastro_revenda.Checked = dt.Rows(0).Item("revenda_cadastro")
                chk_permitir_alterar_sugestoes_erros.Checked = dt.Rows(0).Item("gw_sugestaoerros")
                '***********************************************************************************
                'ADMINISTRATIVO/DOCUMENTO
                chk_permitir_criacao_documentos.Checked = dt.Rows(0).Item("documentos_novo")
                ' documentos_todos and documentos_novo are separate flags, so one can be set
                ' without the other.
                chk_permitir_visualizar_documentos_todos_usuarios.Checked = dt.Rows(0).Item("documentos_todos")
                '*********************************************************************************
                'ORCAMENTO
                chk_gerar_orcamento.Checked = dt.Rows(0).Item("orcamento_gerarorcamento")
                ' chk_cadastrar_ordem_servico reads orcamento_os and chk_gestor_Os reads
                ' orcamento_gestoros. Both are independent of the assistencia_ flags above.
                chk_permitir_visualizar_todos_orcamentos.Checked = dt.Rows(0).Item("orcamento_visualizartodos")
                chk_gerar_contrato.Checked = dt.Rows(0).Item("orcamento_contrato")
                chk_cadastrar_local_evento.Checked = dt.Rows(0).Item("orcamento_local")
                chk_cadastrar_ordem_servico.Checked = dt.Rows(0).Item("orcamento_os")
                chk_gestor_Os.Checked = dt.Rows(0).Item("orcamento_gestoros")
                chk_controle_entrada.Checked = dt.Rows(0).Item("orcamento_controleentrada")
                chk_lancamento_receitas_despesas.Checked = dt.Rows(0).Item("orcamento_receitasdespesas")
                chk_gestor_evento.Checked = dt.Rows(0).Item("orcamento_gestoreventos")
                '*********************************************************************************
                'COMPRAS 
                chk_requisicao_compras.Checked = dt.Rows(0).Item("compras_requisicao")
                chk_solicitacao_compras.Checked = dt.Rows(0).Item("compras_solicitacao")
                chk_cotacao_compras.Checked = dt.Rows(0).Item("compras_cotacao")
                ' chk_calendario_contas reads compras_calendarioentrega. Further down,
                ' chk_analise_compra reads analise_compra, which has no compras_ prefix.
                chk_calendario_contas.Checked = dt.Rows(0).Item("compras_calendarioentrega")
                chk_emissao_nota_fiscal.Checked = dt.Rows(0).Item("compras_emissao")
                chk_entrada_nota_fiscal.Checked = dt.Rows(0).Item("compras_entrada")
                chk_gerenciamento_notas.Checked = dt.Rows(0).Item("compras_gerenciador")
                chk_analise_compra.Checked = dt.Rows(0).Item("analise_compra")
                chk_relatorio_solicitacoes.Checked = dt.Rows(0).Item("compras_relsolicitacao")
                chk_relatorio_cotacoes.Checked = dt.Rows(0).Item("compras_relcotacao")
                chk_relatorio_notas_fiscais.Checked = dt.Rows(0).Item("compras_relentrada")
                chk_compras_autoriza.Checked = dt.Rows(0).Item("compras_autorizacao")
                chk_compras_cancelar_pedido.Checked = dt.Rows(0).Item("compras_cancelar_pedido")
                chk_compras_pedido_avulso.Checked = dt.Rows(0).Item("compras_pedido_avulso")

                '****************************************************************
                chk_gerenciamento_contas.Checked = dt.Rows(0).Item("rel_gerenciamentoconta")
                chk_antecipacao_recebiveis.Checked = dt.Rows(0).Item("rel_antecipacaocontas")
                chk_transferencia_bancaria.Checked = dt.Rows(0).Item("rel_transferenciabancaria")
                chk_acertos_bancarios.Checked = dt.Rows(0).Item("rel_acertosbancarios")
                chk_descompensacao_contas.Checked = dt.Rows(0).Item("rel_descompensacaocontas")
                chk_aporte_emprestimo.Checked = dt.Rows(0).Item("rel_aporteemprestimo")
                chk_conciliacao_caixa.Checked = dt.Rows(0).Item("rel_conciliacao")
                chk_balanco.Checked = dt.Rows(0).Item("rel_balanco")
                chk_taxa_cartao_ticket_boleto.Checked = dt.Rows(0).Item("rel_financeiro_taxa")

                '*********************************************************
                chk_visualizar_receitas_despesas_realizada_ano.Checked = dt.Rows(0).Item("status_recdespesasgeral")
                chk_visualizar_receitas_despesas_pendentes_ano.Checked = dt.Rows(0).Item("status_recdespesasmespendente")
                chk_faturamento_compras.Checked = dt.Rows(0).Item("status_faturamentocompras")
                chk_acesso_geral_status.Checked = dt.Rows(0).Item("status_geral")

                '*********************************************************
                chk_requisicao_mercadorias.Checked = dt.Rows(0).Item("estoque_requisicao")
                ' Column names are matched exactly as written, for example estoque_iventario here.
                ' Changing the spelling in the literal alone makes Item throw and stops the copy.
                chk_permitir_gerar_inventario.Checked = dt.Rows(0).Item("estoque_iventario")
                chk_permitir_produto_producao.Checked = dt.Rows(0).Item("estoque_producao")
                chk_permitir_transferencia_entre_estoques.Checked = dt.Rows(0).Item("estoque_transferencia")
                chk_permite_acesso_ficha_kardex.Checked = dt.Rows(0).Item("estoque_fichakardex")
                chk_permitir_expedicao_produto.Checked = dt.Rows(0).Item("estoque_expedicao")
                chk_gestor_validade.Checked = dt.Rows(0).Item("gestor_validade")

                '*****************************************************************
                chk_relatorio_setores_estoque.Checked = dt.Rows(0).Item("estoque_relestoque")
                chk_relatorio_requisicao_estoque.Checked = dt.Rows(0).Item("estoque_relrequisicao")
                chk_relatorio_producao.Checked = dt.Rows(0).Item("estoque_relproducao")
                chk_relatorio_inventario.Checked = dt.Rows(0).Item("estoque_reliventario")
                chk_relatorio_estoque.Checked = dt.Rows(0).Item("estoque_relsetorestoque")
                ' rel_transferecia_estoque and relatorio_validade do not share the estoque_rel
                ' prefix of the lines above. They are looked up by this exact text.
                chk_relatorio_transferencia_estoque.Checked = dt.Rows(0).Item("rel_transferecia_estoque")
                chk_relatorio_validade.Checked = dt.Rows(0).Item("relatorio_validade")
                '*****************************************************************
                chk_requisicao_setor_consumo.Checked = dt.AsEnumerable(0).Item("requisicao_setor_consumo")
                chk_rastreamento_estoque.Checked = dt.AsEnumerable(0).Item("rastreamento_produto")
                chk_solicitacao_mercadoria.Checked = dt.AsEnumerable(0).Item("solicitacao_mercadoria")
                '*****************************************************************
                chk_perfil_master.Checked = dt.Rows(0).Item("perfil_master")
                '*****************************************************************
                chk_solicitacao_transferencia.Checked = dt.Rows(0).Item("transferencia_solicitacao")
                ' Each of the two solicitation report flags has its own column, separate from
                ' transferencia_solicitacao behind chk_solicitacao_transferencia.
                chk_relatorio_transferencia_solicitacao.Checked = dt.Rows(0).Item("relatorio_transferencia_solicitacao")
                chk_relatorio_requisicao_solicitacao.Checked = dt.Rows(0).Item("relatorio_requisicao_solicitacao")
                '******************************************************************
                chk_RegimeTributario.Checked = dt.Rows(0).Item("regime_tributario")
                chk_Cfop.Checked = dt.Rows(0).Item("cfop")
                chk_Ncm.Checked = dt.Rows(0).Item("ncm")
                ' narureza_operacao is matched literally, like every other column name here.
                chk_NaturezaOperacao.Checked = dt.Rows(0).Item("narureza_operacao")
                chk_IssFederal.Checked = dt.Rows(0).Item("iss_federal")
                chk_IssMunicipal.Checked = dt.Rows(0).Item("iss_municipal")
                '*******************************************************
                chkCadastroArquivo.Checked = dt.Rows(0).Item("arquivo_cadastro")
                chkExcluirArquivo.Checked = dt.Rows(0).Item("arquivo_excluir_file")
                chkIncluirArquivo.Checked = dt.Rows(0).Item("arquivo_incluir_file")
                chkVisualizarArquivo.Checked = dt.Rows(0).Item("arquivo_visualizar_file")
                chkArquivoModificar.Checked = dt.Rows(0).Item("arquivo_modificar")
                chkArquivoMovimentar.Checked = dt.Rows(0).Item("arquivo_movimentar")

            End If
            ' Only the local variable is cleared. The Catch path skips this line, and dt goes out
            ' of scope at End Sub either way.
            dt = Nothing
        Catch ex As Exception
            ' Visual Basic fills Err.Number and Err.Description from the exception just caught, so
            ' the logger receives its number and message. Nothing is rethrown, and the form stays
            ' open with partly loaded values.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

End Class
