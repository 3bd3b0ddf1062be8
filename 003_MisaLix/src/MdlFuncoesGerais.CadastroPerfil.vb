' Saves a user permission profile for the current store as one row in evrafen.gw_perfil, holding
' the profile name, audit data and one flag per screen or action. CadastroPerfil first normalizes
' the profile name and looks it up among the store's non-deleted profiles. When none matches, it
' inserts a bare row, then overwrites every permission column of the matching row with the flags
' passed in, so one call serves both creating and editing a profile. Each statement is built by
' string concatenation into the shared Sql variable and run through the RealizaConecaoMysql
' helpers, and the existence check reads the shared RsTabela afterwards. The function returns True
' when all steps run without an exception; otherwise it logs the error through GravaErroGeral and
' returns False.
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

#Region "CADASTROS"

#Region "PERFIL USUÁRIO"
    ''' <summary>
    ''' Apart from the name, every argument is a Boolean in one long positional list, so swapping
    ''' two arguments at a call site compiles without complaint and writes each value into the
    ''' other's column. Each flag feeds exactly one column of the UPDATE below, and every one of
    ''' those columns is rewritten on each call. A caller changing a single permission must still
    ''' pass the current value of all the others, or they are overwritten with whatever was passed.
    ''' NomePerfil is reassigned inside the function, but because it is passed ByVal the caller's
    ''' variable keeps its original text.
    ''' </summary>
    Public Function CadastroPerfil(NomePerfil As String,
                                   vCadastro_usuarios As Boolean,
                                   vEntregadores As Boolean,
                                   vCadastro_grupo As Boolean,
                                   vSetores_impressao As Boolean,
                                   vCadastro_produto As Boolean,
                                   vCadastro_cliente As Boolean,
                                   vCadastro_recebimento As Boolean,
                                   vCadastro_perfil As Boolean,
                                   vCad_obs As Boolean,
                                   vCad_desconto As Boolean,
                                   vFicha_tecnica As Boolean,
                                   vCadastro_unidade As Boolean,
                                   vPlano_receita As Boolean,
                                   vPlano_despesa As Boolean,
                                   vCad_bancos As Boolean,
                                   vServico_atendimento As Boolean,
                                   vCad_setorestoque As Boolean,
                                   vCadastro_fornecedores As Boolean,
                                   vExportacao As Boolean,
                                   vOrcamento_cadcomissao As Boolean,
                                   vMarkup As Boolean,
                                   vGerar_codigo_barras As Boolean,
                                   vCadastro_categoria As Boolean,
                                   vMala_direta As Boolean,
                                   vCad_impostos As Boolean,
                                   vConfiguracoes As Boolean,
                                   vCaixa_delivery As Boolean,
                                   vAbertura_caixa As Boolean,
                                   vFechamento_caixa As Boolean,
                                   vAplicar_desconto As Boolean,
                                   vTransferencia_mesa As Boolean,
                                   vVisualizar_movimento As Boolean,
                                   vVisualizar_comissao As Boolean,
                                   vCentral_delivery As Boolean,
                                   vRealizar_retirada As Boolean,
                                   vExcluir_produto_venda As Boolean,
                                   vSem_servico As Boolean,
                                   vReimprimir_fechamento As Boolean,
                                   vCancelar_comanda As Boolean,
                                   vTransferir_comanda As Boolean,
                                   vTef_adm As Boolean,
                                   vIncluir_troco As Boolean,
                                   vCancelar_ultimocupom As Boolean,
                                   vVisualizar_cupons As Boolean,
                                   vMapa_cartao As Boolean,
                                   vControle_poswifi As Boolean,
                                   vCaixa_reaberturamesa As Boolean,
                                   vOrcamento_calendario As Boolean,
                                   vOrcamento_calendario_somenteeventos As Boolean,
                                   vPortal_alterar As Boolean,
                                   vPermitir_cortesia As Boolean,
                                   vCartao_bloqueio As Boolean,
                                   vTransferir_movimentogarcom As Boolean,
                                   vBaixa_servicomenor As Boolean,
                                   vRel_vendasproduto As Boolean,
                                   vRel_servicostaxa As Boolean,
                                   vRel_controlependura As Boolean,
                                   vRel_mesasfechadas As Boolean,
                                   vRel_produtostransferidos As Boolean,
                                   vRel_reaberturamesa As Boolean,
                                   vRel_pagamentoretirada As Boolean,
                                   vRel_recebimentos As Boolean,
                                   vRel_descontosrealizados As Boolean,
                                   vRel_produtoscancelados As Boolean,
                                   vRel_trocoextra As Boolean,
                                   vRel_vendasxcompras As Boolean,
                                   vRel_couvertmedio As Boolean,
                                   vRelatorio_cortesia As Boolean,
                                   vResumo_movimento As Boolean,
                                   vRel_lista_observacoes As Boolean,
                                   vRel_grupo_subgrupo As Boolean,
                                   vRel_operadores As Boolean,
                                   vRel_entregadores As Boolean,
                                   vRel_formasrecebimento As Boolean,
                                   vRel_clientes As Boolean,
                                   vRel_lista_prod_venda As Boolean,
                                   vFinanceiro_lancarconta As Boolean,
                                   vFinanceiro_compensarconta As Boolean,
                                   vFinanceiro_excluirconta As Boolean,
                                   vFinanceiro_previsao As Boolean,
                                   vFinanceiro_fluxocaixa As Boolean,
                                   vFinanceiro_antecipacao As Boolean,
                                   vFinanceiro_conciliarcaixa As Boolean,
                                   vFinanceiro_aporte As Boolean,
                                   vFinanceiro_lixeira As Boolean,
                                   vFinanceiro_livrocaixa As Boolean,
                                   vFinanceiro_gestorvendas As Boolean,
                                   vGestor_comissao As Boolean,
                                   vGestor_visualizartodos As Boolean,
                                   vGestor_gerarcomissao As Boolean,
                                   vAnalisador_lucro As Boolean,
                                   vConfig_dre As Boolean,
                                   vPonto_equilibrio As Boolean,
                                   vCadastro_lucro As Boolean,
                                   vGerente_virtual As Boolean,
                                   vNfe_configuracao As Boolean,
                                   vFinanceiro_nfe As Boolean,
                                   vNfe_excluir As Boolean,
                                   vNfe_cartacorrecao As Boolean,
                                   vNfe_inutilizar As Boolean,
                                   vAssistencia_central As Boolean,
                                   vAssistencia_tecnico As Boolean,
                                   vAssistencia_baixa As Boolean,
                                   vAssistencia_excluir As Boolean,
                                   vAssistencia_agenda As Boolean,
                                   vAssistencia_cadsetores As Boolean,
                                   vAssistencia_cados As Boolean,
                                   vAssistencia_cadocorrencia As Boolean,
                                   vAssistencia_centrocusto As Boolean,
                                   vAssistencia_tabela As Boolean,
                                   vSistema_gestor As Boolean,
                                   vSistema_valores As Boolean,
                                   vSistema_adm As Boolean,
                                   vSistema_calendario As Boolean,
                                   vRevenda_pagamento As Boolean,
                                   vRevenda_cadastro As Boolean,
                                   vGw_sugestaoerros As Boolean,
                                   vDocumentos_novo As Boolean,
                                   vDocumentos_todos As Boolean,
                                   vOrcamento_gerarorcamento As Boolean,
                                   VOrcamento_visualizartodos As Boolean,
                                   vOrcamento_contrato As Boolean,
                                   vOrcamento_local As Boolean,
                                   vOrcamento_os As Boolean,
                                   vOrcamento_gestoros As Boolean,
                                   vOrcamento_controleentrada As Boolean,
                                   vOrcamento_receitasdespesas As Boolean,
                                   vOrcamento_gestoreventos As Boolean,
                                   vCompras_requisicao As Boolean,
                                   vCompras_solicitacao As Boolean,
                                   vCompras_cotacao As Boolean,
                                   vCompras_calendarioentrega As Boolean,
                                   vCompras_emissao As Boolean,
                                   vCompras_entrada As Boolean,
                                   vCompras_gerenciador As Boolean,
                                   vAnalise_compra As Boolean,
                                   vCompras_relsolicitacao As Boolean,
                                   vCompras_relcotacao As Boolean,
                                   vCompras_relentrada As Boolean,
                                   vRel_gerenciamentoconta As Boolean,
                                   vRel_antecipacaocontas As Boolean,
                                   vRel_transferenciabancaria As Boolean,
                                   vRel_acertosbancarios As Boolean,
                                   vRel_descompensacaocontas As Boolean,
                                   vRel_aporteemprestimo As Boolean,
                                   vRel_conciliacao As Boolean,
                                   vRel_balanco As Boolean,
                                   vRel_financeiro_taxa As Boolean,
                                   vStatus_recdespesasgeral As Boolean,
                                   vStatus_recdespesasmespendente As Boolean,
                                   vStatus_faturamentocompras As Boolean,
                                   vStatus_geral As Boolean,
                                   vEstoque_requisicao As Boolean,
                                   vEstoque_iventario As Boolean,
                                   vEstoque_producao As Boolean,
                                   vEstoque_transferencia As Boolean,
                                   vEstoque_fichakardex As Boolean,
                                   vEstoque_expedicao As Boolean,
                                   vGestor_validade As Boolean,
                                   vEstoque_relestoque As Boolean,
                                   vEstoque_relrequisicao As Boolean,
                                   vEstoque_relproducao As Boolean,
                                   vEstoque_reliventario As Boolean,
                                   vEstoque_relsetorestoque As Boolean,
                                   vRel_transferecia_estoque As Boolean,
                                   vRelatorio_validade As Boolean,
                                   vPerfil_Master As Boolean,
                                   vBanco_Carteira As Boolean,
                                   vModelo_Etiqueta As Boolean,
                                   vAlterarQuantidade As Boolean,
                                   vCadastro_setor_contato As Boolean,
                                   vCadastro_tipo_contato As Boolean,
                                   vCadastro_tipo_ramoatividade As Boolean,
                                   vCadastro_Bilheteiro_Gerar_Ingresso As Boolean,
                                   vCompras_autorizacao As Boolean,
                                   ArquivoFiscal As Boolean,
                                   vCompras_cancelar_pedido As Boolean,
                                   vCompras_pedido_avulso As Boolean,
                                   vTabelaPreco As Boolean) As Boolean
        ' Everything, from name handling through the final closes, runs inside this Try. Any
        ' exception, whether from escaping, from a query helper or from closing a result set, ends
        ' in the Catch and becomes a False result instead of reaching the caller.
        Try
            ' Uppercasing then trimming turns "  gerente caixa " into "GERENTE CAIXA". Names that
            ' differ only by letter case or surrounding spaces therefore resolve to the same
            ' profile. This normalized text is what is searched, inserted and updated, so stored
            ' names are always uppercase and trimmed when saved through here.
            NomePerfil = Trim(UCase(NomePerfil))
            ' Escaping happens after normalization, and the result is written back into
            ' NomePerfil. The SELECT, INSERT and UPDATE below therefore all embed the identical
            ' escaped text. A quote inside a name such as D'AVILA stays part of the string literal
            ' instead of ending it.
            NomePerfil = MySqlHelper.EscapeString(NomePerfil)
            ' The lookup is limited to the current store (Idloja) and to rows whose excluido is 0.
            ' A profile with the same name that is marked deleted does not count as existing, so
            ' saving that name again inserts a new row beside the deleted one instead of reviving
            ' it.
            Sql = "SELECT * FROM evrafen.gw_perfil WHERE idloja = '" & Idloja & "' AND excluido = 0 AND perfil='" & NomePerfil & "'"
            ' The existence test on the next line reads RsTabela right after this call. This
            ' helper is therefore the one relied on to leave the SELECT's result there; swapping
            ' it for the second helper would make the check read a different result set.
            RealizaConecaoMysql(Sql)
            ' Only the presence of rows matters here, not their contents. With no match the
            ' profile is new and gets inserted. With a match nothing is inserted, and the UPDATE
            ' below edits the existing row in place, which is how editing an existing profile
            ' works through this same function.
            If Not RsTabela.HasRows Then
                ' The INSERT sets only identity and audit columns: the store, the code and name of
                ' the logged-in operator, a timestamp from ObterDataHoraPadraoMysql and the
                ' normalized profile name. Permission columns keep whatever the table supplies
                ' until the UPDATE runs. Appending "" to NomeUsuarioAbertura turns Nothing into an
                ' empty string before escaping. The UPDATE later filters on excluido = 0, which
                ' this INSERT leaves to the table.
                Sql = "INSERT INTO evrafen.gw_perfil (idloja, cod_operador, nome_operador, datahora, perfil) " _
                & "VALUES (" & Idloja & ", " & CodigoUsuarioAbertura & ", '" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "', '" & ObterDataHoraPadraoMysql() & "', '" & NomePerfil & "')"
                ' The insert has to run before the UPDATE. For a new profile the UPDATE's WHERE
                ' clause would otherwise match no row. The flags would then be dropped without any
                ' exception, and the function would still return True.
                RealizaConecaoMysql2(Sql)
            End If

            ' Each Boolean is joined with &, which in Visual Basic yields the text True or False;
            ' MySQL reads those words as 1 and 0, so vMarkup = True becomes markup = True. Column
            ' names mostly drop the v prefix, except alterar_qtd (vAlterarQuantidade),
            ' bilheteiro_gerar_ingresso, arquivo_fiscal (ArquivoFiscal) and produto_tabela_preco
            ' (vTabelaPreco). Only alterar_qtd is sent as a quoted '1' or '0' built with IIf.
            ' Uneven spaces around commas are harmless. The last assignment has no comma before
            ' WHERE, so a new column must go ahead of it with its own trailing comma.
            Sql = "UPDATE evrafen.gw_perfil SET " _
            & "cadastro_usuarios = " & vCadastro_usuarios & ", " _
            & "entregadores = " & vEntregadores & ", " _
            & "cadastro_grupo = " & vCadastro_grupo & ", " _
            & "setores_impressao = " & vSetores_impressao & ", " _
            & " cadastro_produto = " & vCadastro_produto & ", " _
            & " cadastro_cliente = " & vCadastro_cliente & ", " _
            & " cadastro_recebimento = " & vCadastro_recebimento & ", " _
            & "cadastro_perfil = " & vCadastro_perfil & ", " _
            & " cad_obs = " & vCad_obs & ", " _
            & " cad_desconto = " & vCad_desconto & ", " _
            & " ficha_tecnica = " & vFicha_tecnica & ", " _
            & " cadastro_unidade = " & vCadastro_unidade & ", " _
            & " plano_receita = " & vPlano_receita & ", " _
            & " plano_despesa = " & vPlano_despesa & ", " _
            & " cad_bancos = " & vCad_bancos & ", " _
            & " servico_atendimento = " & vServico_atendimento & ", " _
            & " cad_setorestoque = " & vCad_setorestoque & ", " _
            & " cadastro_fornecedores = " & vCadastro_fornecedores & ", " _
            & " exportacao = " & vExportacao & ", " _
            & " orcamento_cadcomissao = " & vOrcamento_cadcomissao & ", " _
            & " markup = " & vMarkup & ", " _
            & " gerar_codigo_barras = " & vGerar_codigo_barras & ", " _
            & " cadastro_categoria = " & vCadastro_categoria & ", " _
            & " mala_direta = " & vMala_direta & ", " _
            & " cad_impostos = " & vCad_impostos & ", " _
            & " configuracoes = " & vConfiguracoes & ", " _
            & " caixa_delivery = " & vCaixa_delivery & ", " _
            & " abertura_caixa = " & vAbertura_caixa & ", " _
            & " fechamento_caixa = " & vFechamento_caixa & ", " _
            & " aplicar_desconto = " & vAplicar_desconto & ", " _
            & " transferencia_mesa = " & vTransferencia_mesa & ", " _
            & " visualizar_movimento = " & vVisualizar_movimento & ", " _
            & " visualizar_comissao = " & vVisualizar_comissao & ", " _
            & " central_delivery = " & vCentral_delivery & ", " _
            & " realizar_retirada = " & vRealizar_retirada & ", " _
            & " excluir_produto_venda = " & vExcluir_produto_venda & ", " _
            & " sem_servico = " & vSem_servico & ", " _
            & " reimprimir_fechamento = " & vReimprimir_fechamento & ", " _
            & " cancelar_comanda = " & vCancelar_comanda & ", " _
            & " transferir_comanda = " & vTransferir_comanda & ", " _
            & " tef_adm = " & vTef_adm & ", " _
            & " incluir_troco = " & vIncluir_troco & ", " _
            & " cancelar_ultimocupom = " & vCancelar_ultimocupom & ", " _
            & " visualizar_cupons = " & vVisualizar_cupons & ", " _
            & " mapa_cartao = " & vMapa_cartao & ", " _
            & " controle_poswifi = " & vControle_poswifi & ", " _
            & " caixa_reaberturamesa = " & vCaixa_reaberturamesa & ", " _
            & " orcamento_calendario = " & vOrcamento_calendario & ", " _
            & " orcamento_calendario_somenteeventos = " & vOrcamento_calendario_somenteeventos & ", " _
            & " portal_alterar = " & vPortal_alterar & ", " _
            & " permitir_cortesia = " & vPermitir_cortesia & ", " _
            & " cartao_bloqueio = " & vCartao_bloqueio & ", " _
            & " transferir_movimentogarcom = " & vTransferir_movimentogarcom & ", " _
            & " baixa_servicomenor = " & vBaixa_servicomenor & ", " _
            & " rel_vendasproduto = " & vRel_vendasproduto & ", " _
            & " rel_servicostaxa = " & vRel_servicostaxa & ", " _
            & " rel_controlependura = " & vRel_controlependura & ", " _
            & " rel_mesasfechadas = " & vRel_mesasfechadas & ", " _
            & " rel_produtostransferidos = " & vRel_produtostransferidos & ", " _
            & " rel_reaberturamesa = " & vRel_reaberturamesa & ", " _
            & " rel_pagamentoretirada = " & vRel_pagamentoretirada & ", " _
            & " rel_recebimentos = " & vRel_recebimentos & ", " _
            & " rel_descontosrealizados = " & vRel_descontosrealizados & ", " _
            & " rel_produtoscancelados = " & vRel_produtoscancelados & ", " _
            & " rel_trocoextra = " & vRel_trocoextra & ", " _
            & " rel_vendasxcompras = " & vRel_vendasxcompras & ", " _
            & " rel_couvertmedio = " & vRel_couvertmedio & ", " _
            & " relatorio_cortesia = " & vRelatorio_cortesia & ", " _
            & " resumo_movimento = " & vResumo_movimento & ", " _
            & " rel_lista_observacoes = " & vRel_lista_observacoes & ", " _
            & " rel_grupo_subgrupo = " & vRel_grupo_subgrupo & ", " _
            & " rel_operadores = " & vRel_operadores & ", " _
            & " rel_entregadores = " & vRel_entregadores & ", " _
            & " rel_formasrecebimento = " & vRel_formasrecebimento & ", " _
            & " rel_clientes = " & vRel_clientes & ", " _
            & " rel_lista_prod_venda = " & vRel_lista_prod_venda & ", " _
            & " financeiro_lancarconta = " & vFinanceiro_lancarconta & ", " _
            & " financeiro_compensarconta = " & vFinanceiro_compensarconta & ", " _
            & " financeiro_excluirconta = " & vFinanceiro_excluirconta & ", " _
            & " financeiro_previsao = " & vFinanceiro_previsao & ", " _
            & " financeiro_fluxocaixa = " & vFinanceiro_fluxocaixa & ", " _
            & " financeiro_antecipacao = " & vFinanceiro_antecipacao & ", " _
            & " financeiro_conciliarcaixa = " & vFinanceiro_conciliarcaixa & ", " _
            & "financeiro_aporte = " & vFinanceiro_aporte & ", " _
            & " financeiro_lixeira = " & vFinanceiro_lixeira & ", " _
            & " financeiro_livrocaixa = " & vFinanceiro_livrocaixa & ", " _
            & " financeiro_gestorvendas = " & vFinanceiro_gestorvendas & ", " _
            & " gestor_comissao = " & vGestor_comissao & ", " _
            & " gestor_visualizartodos = " & vGestor_visualizartodos & ", " _
            & " gestor_gerarcomissao = " & vGestor_gerarcomissao & ", " _
            & " analisador_lucro = " & vAnalisador_lucro & ", " _
            & " config_dre = " & vConfig_dre & ", " _
            & " ponto_equilibrio = " & vPonto_equilibrio & ", " _
            & " cadastro_lucro = " & vCadastro_lucro & ", " _
            & " gerente_virtual = " & vGerente_virtual & ", " _
            & " nfe_configuracao = " & vNfe_configuracao & ", " _
            & " financeiro_nfe = " & vFinanceiro_nfe & ", " _
            & " nfe_excluir = " & vNfe_excluir & ", " _
            & " nfe_cartacorrecao = " & vNfe_cartacorrecao & ", " _
            & " nfe_inutilizar = " & vNfe_inutilizar & ", " _
            & " assistencia_central = " & vAssistencia_central & ", " _
            & " assistencia_tecnico = " & vAssistencia_tecnico & ", " _
            & " assistencia_baixa = " & vAssistencia_baixa & ", " _
            & " assistencia_excluir = " & vAssistencia_excluir & ", " _
            & " assistencia_agenda = " & vAssistencia_agenda & ", " _
            & " assistencia_cadsetores = " & vAssistencia_cadsetores & ", " _
            & " assistencia_cados = " & vAssistencia_cados & ", " _
            & " assistencia_cadocorrencia = " & vAssistencia_cadocorrencia & ", " _
            & " assistencia_centrocusto = " & vAssistencia_centrocusto & ", " _
            & " assistencia_tabela = " & vAssistencia_tabela & ", " _
            & " sistema_gestor = " & vSistema_gestor & ", " _
            & " sistema_valores = " & vSistema_valores & ", " _
            & " sistema_adm = " & vSistema_adm & ", " _
            & " sistema_calendario = " & vSistema_calendario & ", " _
            & " revenda_pagamento = " & vRevenda_pagamento & ", " _
            & " revenda_cadastro = " & vRevenda_cadastro & ", " _
            & " gw_sugestaoerros = " & vGw_sugestaoerros & ", " _
            & " documentos_novo = " & vDocumentos_novo & ", " _
            & " documentos_todos = " & vDocumentos_todos & ", " _
            & " orcamento_gerarorcamento = " & vOrcamento_gerarorcamento & ", " _
            & " orcamento_visualizartodos = " & VOrcamento_visualizartodos & ", " _
            & " orcamento_contrato = " & vOrcamento_contrato & ", " _
            & " orcamento_local = " & vOrcamento_local & ", " _
            & " orcamento_os = " & vOrcamento_os & ", " _
            & " orcamento_gestoros = " & vOrcamento_gestoros & ", " _
            & " orcamento_controleentrada = " & vOrcamento_controleentrada & ", " _
            & " orcamento_receitasdespesas = " & vOrcamento_receitasdespesas & ", " _
            & " orcamento_gestoreventos = " & vOrcamento_gestoreventos & ", " _
            & " compras_requisicao = " & vCompras_requisicao & ", " _
            & " compras_solicitacao = " & vCompras_solicitacao & ", " _
            & " compras_cotacao = " & vCompras_cotacao & ", " _
            & " compras_calendarioentrega = " & vCompras_calendarioentrega & ", " _
            & " compras_emissao = " & vCompras_emissao & ", " _
            & " compras_entrada = " & vCompras_entrada & ", " _
            & " compras_gerenciador = " & vCompras_gerenciador & ", " _
            & " analise_compra = " & vAnalise_compra & ", " _
            & " compras_relsolicitacao = " & vCompras_relsolicitacao & ", " _
            & " compras_relcotacao = " & vCompras_relcotacao & ", " _
            & " compras_relentrada = " & vCompras_relentrada & ", " _
            & " rel_gerenciamentoconta = " & vRel_gerenciamentoconta & ", " _
            & " rel_antecipacaocontas = " & vRel_antecipacaocontas & ", " _
            & "rel_transferenciabancaria = " & vRel_transferenciabancaria & ", " _
            & " rel_acertosbancarios = " & vRel_acertosbancarios & ", " _
            & " rel_descompensacaocontas = " & vRel_descompensacaocontas & ", " _
            & " rel_aporteemprestimo = " & vRel_aporteemprestimo & ", " _
            & " rel_conciliacao = " & vRel_conciliacao & ", " _
            & " rel_balanco = " & vRel_balanco & ", " _
            & " rel_financeiro_taxa = " & vRel_financeiro_taxa & ", " _
            & " status_recdespesasgeral = " & vStatus_recdespesasgeral & ", " _
            & " status_recdespesasmespendente = " & vStatus_recdespesasmespendente & ", " _
            & " status_faturamentocompras = " & vStatus_faturamentocompras & ", " _
            & " status_geral = " & vStatus_geral & ", " _
            & " estoque_requisicao = " & vEstoque_requisicao & ", " _
            & " estoque_iventario = " & vEstoque_iventario & ", " _
            & " estoque_producao = " & vEstoque_producao & ", " _
            & " estoque_transferencia = " & vEstoque_transferencia & ", " _
            & " estoque_fichakardex = " & vEstoque_fichakardex & ", " _
            & " estoque_expedicao = " & vEstoque_expedicao & ", " _
            & " gestor_validade = " & vGestor_validade & ", " _
            & " estoque_relestoque = " & vEstoque_relestoque & ", " _
            & " estoque_relrequisicao = " & vEstoque_relrequisicao & ", " _
            & " estoque_relproducao = " & vEstoque_relproducao & ", " _
            & " estoque_reliventario = " & vEstoque_reliventario & ", " _
            & " estoque_relsetorestoque = " & vEstoque_relsetorestoque & ", " _
            & " rel_transferecia_estoque = " & vRel_transferecia_estoque & ", " _
            & "relatorio_validade = " & vRelatorio_validade & ", " _
            & "perfil_master = " & vPerfil_Master & ", " _
            & "banco_carteira = " & vBanco_Carteira & ", " _
            & "modelo_etiqueta = " & vModelo_Etiqueta & ", " _
            & "alterar_qtd = '" & IIf(vAlterarQuantidade, 1, 0) & "', " _
            & " cadastro_setor_contato = " & vCadastro_setor_contato & ", " _
            & "cadastro_tipo_contato = " & vCadastro_tipo_contato & ", " _
            & "cadastro_tipo_ramoatividade = " & vCadastro_tipo_ramoatividade & "," _
            & "bilheteiro_gerar_ingresso=" & vCadastro_Bilheteiro_Gerar_Ingresso & ", " _
            & "compras_autorizacao = " & vCompras_autorizacao & "," _
            & "arquivo_fiscal=" & ArquivoFiscal & ", " _
            & "compras_cancelar_pedido = " & vCompras_cancelar_pedido & ", " _
            & "compras_pedido_avulso = " & vCompras_pedido_avulso & "," _
            & "produto_tabela_preco= " & vTabelaPreco & " " _
            & "WHERE idloja = '" & Idloja & "' AND perfil = '" & NomePerfil & "' and excluido=0"
            ' The UPDATE runs on every call, for new and existing profiles alike. Its WHERE
            ' repeats the lookup's store, name and excluido = 0 conditions, so it reaches the rows
            ' the SELECT found, or the row just inserted. If several non-deleted rows in this
            ' store share the name, every one of them receives the same flags.
            RealizaConecaoMysql2(Sql)

            ' RsTabela still holds the SELECT's result used for the existence test. It is closed
            ' here, after both writes, and this success path is the only place in the function
            ' where that happens.
            RsTabela.Close()
            ' RsTabela2 is closed alongside RsTabela. The last helper call before this line is
            ' always the UPDATE through RealizaConecaoMysql2, which runs whether or not the INSERT
            ' did.
            RsTabela2.Close()
            ' True means every statement ran without raising an exception. It does not confirm
            ' that the UPDATE changed any row, and it does not show whether the profile was
            ' created or only edited.
            Return True
        Catch ex As Exception
            ' Inside a Visual Basic Catch block, the Err object reflects the exception just
            ' caught. Err.Number and Err.Description therefore describe ex, and that number and
            ' description are what get recorded; Nothing is passed as the third argument.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' False covers every failure the Try catches. If the INSERT succeeded and a later step
            ' then failed, nothing here removes the new row. It remains with only its audit
            ' columns set, and a later call with the same name finds it and updates it instead of
            ' inserting again.
            Return False
        End Try
    End Function
#End Region

#End Region

End Module
