' Saves and deletes user access profiles for the current store. Gravar checks the profile name and
' the company selection. It copies every permission checkbox into the shared CadastroPerfil
' object. Only after GravaPerfil succeeds does it write the company links and call
' GravaEstoquePerfil to rewrite the profile's stock sectors. Both steps key on the normalized text
' in cboPerfil, so the name must be cleaned up before either runs. Excluir first checks that the
' profile exists and is not marked deleted for the current store, then asks for confirmation and
' calls ExcluiPerfil. Errors go to GravaErroGeral, except a few that are shown in message boxes.
Imports System.Data
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_cadastro_perfil
    Inherits XtraForm

    ''' <summary>
    ''' When GravaMultiEmpresa is True, only the validation, the field copy and the writes run. The
    ''' prompt to copy the profile to other companies, the sector grid reload and the success
    ''' message are skipped. When it is False or omitted, the full interactive flow runs.
    ''' </summary>
    Sub Gravar(Optional ByVal GravaMultiEmpresa As Boolean = False)
        ' Counts the company grid rows whose Check column is "1". It is only used to tell whether
        ' at least one company was ticked.
        Dim MarcadoEmp As Double
        Try
            ' A name made only of spaces counts as blank. The method stops before any property is
            ' set or any write is made.
            If Trim(cboPerfil.Text) = "" Then
                MsgBox("Por favor informar o perfil.", MsgBoxStyle.Critical, "Gw")
                ' Putting the trimmed text back clears a name made of spaces, so the box is left
                ' empty rather than holding invisible characters.
                cboPerfil.Text = Trim(cboPerfil.Text)
                Exit Sub
            End If
            ' The name is passed through RemoveAcentos, upper-cased and trimmed. This normalized
            ' text becomes NomePerfil, and GravaEstoquePerfil uses it as the key when it deletes
            ' and inserts sector links.
            cboPerfil.Text = Trim(UCase(RemoveAcentos(cboPerfil.Text)))
            cboPerfil.Focus()
            Dim Empresa As Integer
            Dim x As Integer
            ' The company check only applies when the grid has more than one data row. With zero
            ' or one row, Empresa is set to 1 and no tick is needed. For example, three rows with
            ' Check values "1", "0", "1" give MarcadoEmp = 2 and Empresa = 0. One row, ticked or
            ' not, gives Empresa = 1.
            If grdViewEmpresas.DataRowCount > 1 Then
                For x = 0 To grdViewEmpresas.DataRowCount - 1
                    grdViewEmpresas.SelectRow(x)
                    ' Only cells equal to "1" are counted. Any other value, including an unticked
                    ' state, leaves the counter unchanged.
                    If grdViewEmpresas.GetRowCellValue(x, "Check") = "1" Then
                        MarcadoEmp += 1
                    End If
                Next
                ' If nothing is ticked, the company tab is brought to the front so the user lands
                ' where the missing choice is made. The method returns before any write.
                If MarcadoEmp <= 0 Then
                    MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Tab_Perfil.SelectedTabPage = Aba_Controle_Empresas
                    Exit Sub
                Else
                    Empresa = 0 'múltipla empresa
                End If
            Else
                Empresa = 1 'empresa única
            End If

            ' From here to the GravaPerfil call, each checkbox state is copied into a matching
            ' CadastroPerfil property. Nothing is stored yet. Each pairing is written by hand, so
            ' a new permission needs its own line here, or its checkbox state is never passed to
            ' GravaPerfil.
            CadastroPerfil.OrcamentoCancelar = chkOrcamentoCancelar.Checked
            CadastroPerfil.OrcamentoGestor = chkOrcamentoGestor.Checked
            CadastroPerfil.FinanceiroDepartamento = chkFianceiroDepartamento.Checked
            CadastroPerfil.OrcamentoVisualizarResumo = chk_orcamentoVisualizarResumo.Checked
            CadastroPerfil.OrcamentoExcluirTrans = chk_OrcamentoExcluirTrans.Checked
            CadastroPerfil.OrcamentoEstoque = chk_OrcamentoEstoque.Checked
            CadastroPerfil.OrcamentoTransferencia = chkOrcamentoTransferencia.Checked
            CadastroPerfil.Transportadora = chk_Transportadora.Checked
            CadastroPerfil.ImprimirResumoMovimento = chk_imprimir_resumo_movimento.Checked
            CadastroPerfil.MarkupCadastro = chk_markup_cadastro.Checked
            CadastroPerfil.NfeGestor = chk_Nfe_Gestor.Checked
            CadastroPerfil.Produto_Nao_Vendido = chk_Produto_Nao_Vendido.Checked
            CadastroPerfil.ReceitasDespesas = chk_ReceitasDespesas.Checked
            CadastroPerfil.CodigoCest = chk_Codigo_Cest.Checked
            ' The name comes from the normalized text set earlier, so it matches the key
            ' GravaEstoquePerfil uses later.
            CadastroPerfil.NomePerfil = cboPerfil.Text
            CadastroPerfil.Cadastro_usuarios = chk_cadastro_usuarios.Checked
            CadastroPerfil.Entregadores = chk_cadastro_entregadores.Checked
            CadastroPerfil.Cadastro_grupo = chk_cadastro_grupo_subgrupo.Checked
            CadastroPerfil.Setores_impressao = chk_cadastro_setores_impressao.Checked
            CadastroPerfil.Cadastro_produto = chk_cadastro_produtos.Checked
            CadastroPerfil.Cadastro_cliente = chk_cadastro_clientes.Checked
            CadastroPerfil.Cadastro_recebimento = chk_cadastro_recebimentos.Checked
            CadastroPerfil.Cadastro_perfil = chk_cadastro_perfil.Checked
            CadastroPerfil.Cad_obs = chk_cadastro_observacoes.Checked
            CadastroPerfil.Cad_desconto = chk_cadastro_desconto.Checked
            CadastroPerfil.Ficha_tecnica = chk_ficha_tecnica.Checked
            CadastroPerfil.Cadastro_unidade = chk_cadastro_unidades.Checked
            CadastroPerfil.Plano_receita = chk_cadastro_plano_conta_receita.Checked
            CadastroPerfil.Plano_despesa = chk_cadastro_plano_conta_despesa.Checked
            CadastroPerfil.Cad_bancos = chk_cadastro_bancos.Checked
            CadastroPerfil.Servico_atendimento = chk_cadastro_servico_atendimento.Checked
            CadastroPerfil.Cad_setorestoque = chk_cadastro_setor_estoque.Checked
            CadastroPerfil.Cadastro_fornecedores = chk_cadastro_fornecedores.Checked
            CadastroPerfil.Exportacao = chk_permitir_exportacao_cadastro.Checked
            CadastroPerfil.Orcamento_cadcomissao = chk_cadastro_comissao_orcamento.Checked
            CadastroPerfil.Markup = chk_markup.Checked
            CadastroPerfil.Gerar_codigo_barras = chk_gerar_codigo_barras.Checked
            CadastroPerfil.Cadastro_categoria = chk_cadastro_categoria_cliente.Checked
            CadastroPerfil.Mala_direta = chk_mala_direta.Checked

            '*********************** NOVA TELA CADASTRO GERAL *********************************** *********
            CadastroPerfil.Cad_impostos = chk_categoria_tributacao.Checked
            CadastroPerfil.Configuracoes = chk_configuracoes.Checked

            '*************************** aba caixas ******************* *******************************
            CadastroPerfil.Caixa_delivery = chk_acesso_caixa_delivery.Checked
            CadastroPerfil.Abertura_caixa = chk_abertura_caixa.Checked
            CadastroPerfil.Fechamento_caixa = chk_fechamento_caixa.Checked
            CadastroPerfil.Aplicar_desconto = chk_aplicar_desconto.Checked
            CadastroPerfil.Transferencia_mesa = chk_transferencia_mesa.Checked
            CadastroPerfil.Visualizar_movimento = chk_visualizar_movimento.Checked
            CadastroPerfil.Visualizar_comissao = chk_visualizar_comissao.Checked
            CadastroPerfil.Central_delivery = chk_acesso_central_delivery.Checked
            CadastroPerfil.Realizar_retirada = chk_realizar_retirada_pagamento.Checked
            CadastroPerfil.Excluir_produto_venda = chk_excluir_produto.Checked
            CadastroPerfil.Sem_servico = chk_permitir_fechamento_servico.Checked
            CadastroPerfil.Reimprimir_fechamento = chk_reimprimir_fechamento_caixa.Checked
            CadastroPerfil.Cancelar_comanda = chk_permitir_cancelamento_comanda.Checked
            CadastroPerfil.Transferir_comanda = chk_permitir_tranferencia_comanda.Checked
            CadastroPerfil.Tef_adm = chk_permitir_acesso_area_administrativa_tef.Checked
            CadastroPerfil.Incluir_troco = chk_incluir_troco.Checked
            CadastroPerfil.Cancelar_ultimocupom = chk_cancelarultimo_cupom_recebido.Checked
            CadastroPerfil.Visualizar_cupons = chk_visualizar_cupons.Checked
            CadastroPerfil.Mapa_cartao = chk_mapa_cartoes.Checked
            CadastroPerfil.Controle_poswifi = chk_pos_wifi_caixa.Checked
            CadastroPerfil.Caixa_reaberturamesa = chk_permitir_reabertura_mesa_cartao.Checked
            CadastroPerfil.Orcamento_calendario = chk_calendario_vendas.Checked
            CadastroPerfil.Orcamento_calendario_somenteeventos = chk_permitir_acesso_somente_controle_eventos.Checked
            CadastroPerfil.Portal_alterar = chk_permitir_alterar_status_portal_ecommerce.Checked
            CadastroPerfil.Permitir_cortesia = chk_permitir_receber_cortesia.Checked
            CadastroPerfil.Cartao_bloqueio = chk_permitir_bloquear_desbloquear_cartao.Checked

            ' NOVA FUNÇÃO DE TRANSFERIR MOVIMENTO GARÇOM
            CadastroPerfil.Transferir_movimentogarcom = chk_permitir_transferencia_movimento_mesa.Checked
            ' NOVA FUNÇÃO DE CANCELAR SERVIÇO MENOR VALOR
            CadastroPerfil.Baixa_servicomenor = chk_permitir_baixa_servico_menor.Checked

            '**************** aba relatórios ********* *************************************************
            CadastroPerfil.Rel_vendasproduto = chk_vendas_produto.Checked
            CadastroPerfil.Rel_servicostaxa = chk_servico_taxas.Checked
            CadastroPerfil.Rel_controlependura = chk_controle_pendura.Checked
            CadastroPerfil.Rel_mesasfechadas = chk_mesas_fechadas.Checked
            CadastroPerfil.Rel_produtostransferidos = chk_produtos_transferidos.Checked
            CadastroPerfil.Rel_reaberturamesa = chk_reabertura_mesa.Checked
            CadastroPerfil.Rel_pagamentoretirada = chk_pegamentos_retiradas.Checked
            CadastroPerfil.Rel_recebimentos = chk_recebimentos.Checked
            CadastroPerfil.Rel_descontosrealizados = chk_descontos_realizados.Checked
            CadastroPerfil.Rel_produtoscancelados = chk_produtos_cancelados.Checked
            CadastroPerfil.Rel_trocoextra = chk_troco_extra.Checked
            CadastroPerfil.Rel_vendasxcompras = chk_vendas_compras.Checked
            CadastroPerfil.Rel_couvertmedio = chk_couvert_medio.Checked
            CadastroPerfil.Relatorio_cortesia = chk_relatorio_cortesia.Checked
            CadastroPerfil.Resumo_movimento = chk_resumo_movimento.Checked

            '****************** aba movimento********************************************************
            CadastroPerfil.Rel_lista_observacoes = chk_cadastro_observacao.Checked
            CadastroPerfil.Rel_grupo_subgrupo = chk_cadastro_grupo_sub.Checked
            CadastroPerfil.Rel_operadores = chk_cadastro_operadores.Checked
            CadastroPerfil.Rel_entregadores = chk_cadastro_entregador.Checked
            CadastroPerfil.Rel_formasrecebimento = chk_cadastro_formar_recebimento.Checked
            CadastroPerfil.Rel_clientes = chk_cadastro_cliente.Checked
            CadastroPerfil.Rel_lista_prod_venda = chk_cadastro_produtos_venda.Checked

            ' *****************ABA FINANCEIRO ************************************** *******************
            CadastroPerfil.Financeiro_lancarconta = chk_permitir_lancamento_credito_debito.Checked
            CadastroPerfil.Financeiro_compensarconta = chk_permitir_compensar_conta.Checked
            CadastroPerfil.Financeiro_excluirconta = chk_permitir_excluir_conta.Checked
            CadastroPerfil.Financeiro_previsao = chk_acesso_provisionamento_conta.Checked
            CadastroPerfil.Financeiro_fluxocaixa = chk_acesso_fluxo_caixa.Checked
            CadastroPerfil.Financeiro_antecipacao = chk_permitir_realizar_antecipacao_recebiveis.Checked
            CadastroPerfil.Financeiro_conciliarcaixa = chk_permitir_efetuar_conciliacao_caixas.Checked
            CadastroPerfil.Financeiro_aporte = chk_permitir_acesso_controle_aporte_emprestimo.Checked
            CadastroPerfil.Financeiro_lixeira = chk_acesso_lixeira_sistema.Checked
            CadastroPerfil.Financeiro_livrocaixa = chk_acesso_livro_caixa.Checked
            CadastroPerfil.Financeiro_gestorvendas = chk_gestor_venda.Checked

            '*********************** NOVA TELA GESTOR *************************************** *********
            CadastroPerfil.Gestor_comissao = chk_gestor_comissao.Checked
            CadastroPerfil.Gestor_visualizartodos = chk_permitir_visualizar_vendedores.Checked
            CadastroPerfil.Gestor_gerarcomissao = chk_permitir_gravacao_comissoes.Checked
            CadastroPerfil.Analisador_lucro = chk_gestor_markup.Checked
            CadastroPerfil.Config_dre = chk_configuracao_dre.Checked
            CadastroPerfil.Ponto_equilibrio = chk_ponto_equilibrio.Checked
            CadastroPerfil.Cadastro_lucro = chk_financeiro_markup.Checked
            CadastroPerfil.Gerente_virtual = chk_gerente_virtual.Checked

            '*********************** NOVA TELA ITEM NFE ************************************** *********
            CadastroPerfil.Nfe_configuracao = chk_Configura_NFE.Checked
            CadastroPerfil.Financeiro_nfe = chk_Permite_Emitir_NFE.Checked
            CadastroPerfil.Nfe_excluir = chk_permitir_excluir_NFE_emitida.Checked
            CadastroPerfil.Nfe_cartacorrecao = chk_Permitir_Carta_Correcao_NFE.Checked
            CadastroPerfil.Nfe_inutilizar = chk_Permitir_Inutilizar_Numeracao_NFE.Checked


            '*********************** NOVA TELA SISTEMA *********************************** **********
            CadastroPerfil.Assistencia_central = chk_permitir_acesso_central_suporte.Checked
            CadastroPerfil.Assistencia_tecnico = chk_incluir_lista_tecnicos.Checked
            CadastroPerfil.Assistencia_baixa = chk_permitir_baixo_os.Checked
            CadastroPerfil.Assistencia_excluir = chk_permitir_excluir_os.Checked
            CadastroPerfil.Assistencia_agenda = chk_permitir_visualizar_agenda.Checked
            CadastroPerfil.Assistencia_cadsetores = chk_permitir_cadastrar_setores.Checked
            CadastroPerfil.Assistencia_cados = chk_permitir_cadastro_os.Checked
            CadastroPerfil.Assistencia_cadocorrencia = chk_permitir_cadastrar_historico_ocorrencia.Checked
            CadastroPerfil.Assistencia_centrocusto = chk_permitir_cadastrar_centro_custo.Checked
            CadastroPerfil.Assistencia_tabela = chk_permitir_cadastrar_tabela_preco.Checked
            CadastroPerfil.Sistema_gestor = chk_permitir_acesso_gestor_Gw.Checked
            CadastroPerfil.Sistema_valores = chk_permitir_acesso_valores.Checked
            CadastroPerfil.Sistema_adm = chk_permitir_operacoes_administrativas.Checked
            CadastroPerfil.Sistema_calendario = chk_permitir_acesso_calendario.Checked
            CadastroPerfil.Revenda_pagamento = chk_permitir_cadastro_forma_pgto_revenda.Checked
            CadastroPerfil.Revenda_cadastro = chk_permitir_cadastro_revenda.Checked
            CadastroPerfil.Gw_sugestaoerros = chk_permitir_alterar_sugestoes_erros.Checked
            CadastroPerfil.Documentos_novo = chk_permitir_criacao_documentos.Checked
            CadastroPerfil.Documentos_todos = chk_permitir_visualizar_documentos_todos_usuarios.Checked

            '********************** NOVA TELA ORCAMENTOS ********************************* **********
            CadastroPerfil.Orcamento_gerarorcamento = chk_gerar_orcamento.Checked
            CadastroPerfil.Orcamento_visualizartodos = chk_permitir_visualizar_todos_orcamentos.Checked
            CadastroPerfil.Orcamento_contrato = chk_gerar_contrato.Checked
            CadastroPerfil.Orcamento_local = chk_cadastrar_local_evento.Checked
            CadastroPerfil.Orcamento_os = chk_cadastrar_ordem_servico.Checked
            CadastroPerfil.Orcamento_gestoros = chk_gestor_Os.Checked
            CadastroPerfil.Orcamento_controleentrada = chk_controle_entrada.Checked
            CadastroPerfil.Orcamento_receitasdespesas = chk_lancamento_receitas_despesas.Checked
            CadastroPerfil.Orcamento_gestoreventos = chk_gestor_evento.Checked

            '********************** NOVA TELA COMPRAS ********************************* **********
            CadastroPerfil.Compras_requisicao = chk_requisicao_compras.Checked
            CadastroPerfil.Compras_solicitacao = chk_solicitacao_compras.Checked
            CadastroPerfil.Compras_cotacao = chk_cotacao_compras.Checked
            CadastroPerfil.Compras_calendarioentrega = chk_calendario_contas.Checked
            CadastroPerfil.Compras_emissao = chk_emissao_nota_fiscal.Checked
            CadastroPerfil.Compras_entrada = chk_entrada_nota_fiscal.Checked
            CadastroPerfil.Compras_gerenciador = chk_gerenciamento_notas.Checked
            CadastroPerfil.Analise_compra = chk_analise_compra.Checked
            CadastroPerfil.Compras_relsolicitacao = chk_relatorio_solicitacoes.Checked
            CadastroPerfil.Compras_relcotacao = chk_relatorio_cotacoes.Checked
            CadastroPerfil.Compras_relentrada = chk_relatorio_notas_fiscais.Checked

            '****************** aba movimento********************************************************
            CadastroPerfil.Rel_gerenciamentoconta = chk_gerenciamento_contas.Checked
            CadastroPerfil.Rel_antecipacaocontas = chk_antecipacao_recebiveis.Checked
            CadastroPerfil.Rel_transferenciabancaria = chk_transferencia_bancaria.Checked
            CadastroPerfil.Rel_acertosbancarios = chk_acertos_bancarios.Checked
            CadastroPerfil.Rel_descompensacaocontas = chk_descompensacao_contas.Checked
            CadastroPerfil.Rel_aporteemprestimo = chk_aporte_emprestimo.Checked
            CadastroPerfil.Rel_conciliacao = chk_conciliacao_caixa.Checked
            CadastroPerfil.Rel_balanco = chk_balanco.Checked
            CadastroPerfil.Rel_financeiro_taxa = chk_taxa_cartao_ticket_boleto.Checked

            '*******************   aba status ******************************************
            CadastroPerfil.Status_recdespesasgeral = chk_visualizar_receitas_despesas_realizada_ano.Checked
            CadastroPerfil.Status_recdespesasmespendente = chk_visualizar_receitas_despesas_pendentes_ano.Checked
            CadastroPerfil.Status_faturamentocompras = chk_faturamento_compras.Checked
            CadastroPerfil.Status_geral = chk_acesso_geral_status.Checked

            '*********************** NOVA TELA ESTOQUE ************************************** *********
            CadastroPerfil.Estoque_requisicao = chk_requisicao_mercadorias.Checked
            CadastroPerfil.Estoque_iventario = chk_permitir_gerar_inventario.Checked
            CadastroPerfil.Estoque_producao = chk_permitir_produto_producao.Checked
            CadastroPerfil.Estoque_transferencia = chk_permitir_transferencia_entre_estoques.Checked
            CadastroPerfil.Estoque_fichakardex = chk_permite_acesso_ficha_kardex.Checked
            CadastroPerfil.Estoque_expedicao = chk_permitir_expedicao_produto.Checked
            CadastroPerfil.Gestor_validade = chk_gestor_validade.Checked

            '****************** STATUS RELATORIOS********************************************************
            CadastroPerfil.Estoque_relestoque = chk_relatorio_setores_estoque.Checked
            CadastroPerfil.Estoque_relrequisicao = chk_relatorio_requisicao_estoque.Checked
            CadastroPerfil.Estoque_relproducao = chk_relatorio_producao.Checked
            CadastroPerfil.Estoque_reliventario = chk_relatorio_inventario.Checked
            CadastroPerfil.Estoque_relsetorestoque = chk_relatorio_estoque.Checked
            CadastroPerfil.Rel_transferecia_estoque = chk_relatorio_transferencia_estoque.Checked
            CadastroPerfil.Relatorio_validade = chk_relatorio_validade.Checked
            'NOVAS FUNCOES USUARIO MASTER

            CadastroPerfil.Perfil_Master = chk_perfil_master.Checked
            CadastroPerfil.Banco_Carteira = chk_Carteira_Bancaria.Checked
            CadastroPerfil.Modelo_Etiqueta = chk_cadastro_modelo_etiqueta.Checked
            CadastroPerfil.AlterarQuantidade = chkAlterarQuantidade.Checked
            CadastroPerfil.Cadastro_setor_contato = chk_cadastro_setor_contato.Checked
            CadastroPerfil.Cadastro_tipo_contato = chk_cadastro_tipo_contato.Checked
            CadastroPerfil.Cadastro_tipo_ramoatividade = chk_cadastro_ramo_atividade.Checked
            '0-O bilheteiro pode gerar os ingressos 
            CadastroPerfil.Cadastro_Bilheteiro_Gerar_Ingresso = chk_bilheteiro_gerar_ingresso.Checked
            CadastroPerfil.Compras_autorizacao = chk_compras_autoriza.Checked
            'arquivo fiscal
            CadastroPerfil.ArquivoFiscal = chkArquivoFiscal.Checked
            CadastroPerfil.Compras_cancelar_pedido = chk_compras_cancelar_pedido.Checked
            CadastroPerfil.Compras_pedido_avulso = chk_compras_pedido_avulso.Checked
            CadastroPerfil.RequisicaoSetorConsumoPerda = chk_requisicao_setor_consumo.Checked
            'tabela preço
            CadastroPerfil.TabelaPreco = chk_TabelaPreco.Checked

            'Cadastro de impostos
            CadastroPerfil.IdlojaCadastro = CDbl(Idloja)
            CadastroPerfil.RegimeTributario = chk_RegimeTributario.Checked
            CadastroPerfil.Cfop = chk_Cfop.Checked
            CadastroPerfil.Ncm = chk_Ncm.Checked
            CadastroPerfil.NaturezaOperacao = chk_NaturezaOperacao.Checked
            CadastroPerfil.IssFederal = chk_IssFederal.Checked
            CadastroPerfil.IssMunicipal = chk_IssMunicipal.Checked
            ' Unlike its neighbours, this property receives text. CStr turns the Boolean into
            ' "True" or "False".
            CadastroPerfil.ReajustePreco = CStr(chk_ReajustePreco.Checked)
            CadastroPerfil.Feriados = chk_Feriados.Checked
            'rastreamento 
            CadastroPerfil.RastreamentoProduto = chk_rastreamento_estoque.Checked
            'solicitacao e transferencia solicitada
            CadastroPerfil.solicitacaomercadoria = chk_solicitacao_mercadoria.Checked
            CadastroPerfil.transferenciasolicitacao = chk_solicitacao_transferencia.Checked
            CadastroPerfil.relatorio_transferencia_solicitacao = chk_relatorio_transferencia_solicitacao.Checked
            CadastroPerfil.relatorio_requisicao_solicitacao = chk_relatorio_requisicao_solicitacao.Checked

            CadastroPerfil.arquivo_cadastro = chkCadastroArquivo.Checked
            CadastroPerfil.arquivo_excluir_file = chkExcluirArquivo.Checked
            CadastroPerfil.arquivo_incluir_file = chkIncluirArquivo.Checked
            CadastroPerfil.arquivo_visualizar_file = chkVisualizarArquivo.Checked
            CadastroPerfil.arquivo_modificar = chkArquivoModificar.Checked
            CadastroPerfil.arquivo_movimentar = chkArquivoMovimentar.Checked


            ' Everything after this runs only if GravaPerfil returns True. On False, the method
            ' ends here without a message from this code. The order matters: the profile is
            ' written first, then the combo is reloaded, then the company links are written with
            ' the Empresa flag, then the stock sectors.
            If CadastroPerfil.GravaPerfil() Then
                CadastroPerfil.CarregaCombo(cboPerfil)
                ' The whole company grid source is handed over together with the
                ' single-or-multiple flag computed above. How ticked rows are stored is decided
                ' inside GravarEmpresa.
                CadastroPerfil.GravarEmpresa(grdControleEmpresas.DataSource, Empresa)
                ' This runs after GravaPerfil, so sector links are only rewritten for a profile
                ' that saved successfully. An exception inside it is handled within
                ' GravaEstoquePerfil and does not reach this method's Catch.
                GravaEstoquePerfil()
                If GravaMultiEmpresa = False Then
                    ' The user is asked only when VerificaEmpresaUsuarioPerfil returns True.
                    ' DefaultButton2 makes No the default, so pressing Enter does not copy the
                    ' profile to other companies.
                    If VerificaEmpresaUsuarioPerfil() Then
                        If MsgBox("Deseja que a inclusão/ alteração no perfil seja efetuada nas outras empresas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            ' The form's name is stored in the shared FormChamaEmpresa before the
                            ' modal selection dialog opens. Code that reads that variable can then
                            ' tell which form opened the dialog.
                            FormChamaEmpresa = Me.Name
                            frm_selecao_empresas.ShowDialog()
                        End If
                    End If
                    ' The sector grid is reloaded and success is reported whether or not the user
                    ' chose to copy the profile to other companies.
                    CarregaSetorEstoque()
                    MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Gw")
                End If
            End If
        Catch ex As Exception
            ' Err.Number and Err.Description are logged and no exception object is passed. If the
            ' failure happens after GravaPerfil, the profile itself stays saved while the later
            ' steps are left undone.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the link between the profile named in cboPerfil and its stock sectors. It does this
    ''' by deleting all existing links and inserting one for each ticked grid row. With an empty
    ''' name or an empty grid, nothing is deleted, so the existing links are kept. For example, rows
    ''' A ticked, B unticked and C ticked leave exactly A and C linked.
    ''' </summary>
    Sub GravaEstoquePerfil()
        Try
            If cboPerfil.Text <> "" Then
                Try
                    cboPerfil.Focus()
                    'carrega o estoque
                    If grdViewEstoque.RowCount > 0 Then
                        ' The shared estoque field gets a new instance for each run. It is set to
                        ' Nothing both on normal completion and in the inner Catch, so no instance
                        ' is kept between calls.
                        estoque = New cls_setor_estoque()
                        estoque.idLojaCadastro = idloja
                        Dim i As Integer
                        ' Deleting first is what removes sectors that were unticked. Without it,
                        ' old links would stay alongside the new ones.
                        estoque.ExcluiSetorEstoque(cboPerfil.Text)
                        For i = 0 To grdViewEstoque.RowCount - 1
                            ' The Estoque column text of each ticked row is stored as
                            ' descricaoSetorEstoque just before GravaSetorEstoque. Each insert
                            ' therefore uses the description of the row being visited.
                            If grdViewEstoque.GetRowCellValue(i, "Check").ToString() = "1" Then
                                estoque.descricaoSetorEstoque = grdViewEstoque.GetRowCellValue(i, "Estoque").ToString()
                                estoque.GravaSetorEstoque(cboPerfil.Text)
                            End If
                        Next
                        estoque = Nothing
                    End If
                Catch ex As Exception
                    estoque = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
            End If
        Catch ex As Exception
            ' The outer handler only catches what the inner Try does not, such as a failure in the
            ' first check of the combo text. Unlike Gravar, it passes the exception object to the
            ' logger.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the profile named in cboPerfil for the current store. It runs only after confirming
    ''' the profile exists and the user agrees. On success it clears the form through Novo and
    ''' reloads the profile list.
    ''' </summary>
    Private Sub Excluir()
        Try
            If cboPerfil.Text = "" Then
                MsgBox("Por favor informe o perfil.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                ' Uses the combo text as it is. Unlike in Gravar, the name is not trimmed,
                ' upper-cased or passed through RemoveAcentos.
                CadastroPerfil.NomePerfil = cboPerfil.Text
            End If

            Dim dt As New DataTable
            ' Both the store id and the profile name go through MySqlHelper.EscapeString before
            ' being placed in the SQL text. Rows marked excluido=1 are ignored. If no row matches,
            ' the method exits without a message, and nothing is deleted.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_perfil WHERE excluido=0 AND idloja='" & MySqlHelper.EscapeString(idloja) & "' AND perfil= '" & MySqlHelper.EscapeString(cboPerfil.Text) & "'")
            If dt.Rows.Count <= 0 Then
                dt = Nothing
                Exit Sub
            End If
            dt = Nothing
            ' vbDefaultButton2 makes No the default answer, so pressing Enter does not delete the
            ' profile.
            If MsgBox("Deseja realmente excluir este perfil ?", vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then
                ' IdlojaCadastro is set before ExcluiPerfil. It is set again after Novo(False,
                ' False) and before CarregaCombo, so the combo is reloaded with the current store
                ' id.
                CadastroPerfil.IdlojaCadastro = CDbl(idloja)
                If CadastroPerfil.ExcluiPerfil() Then
                    Novo(False, False)
                    CadastroPerfil.IdlojaCadastro = CDbl(idloja)
                    CadastroPerfil.CarregaCombo(cboPerfil)
                End If
            End If
        Catch ex As Exception
            ' Only an exception whose message matches this text exactly, the one for a profile
            ' with linked users, is shown to the user. Any other exception is logged. If the
            ' wording that is raised changes, the exception is routed to the log instead of the
            ' message box.
            If ex.Message = "Esse perfil não pode ser excluido pois existem usuários vinculados, operação cancelada" Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Else
                GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
            End If

        End Try
    End Sub

End Class
