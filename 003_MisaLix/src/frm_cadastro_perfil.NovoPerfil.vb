' Resets the profile form's permission checkboxes to a single state, either unticking them all for
' a blank profile or ticking them all at once. Novo writes the same Boolean into a long fixed list
' of checkboxes, grouped by area, and then always unticks the master-profile checkbox whatever
' value was passed. It then reloads the company list and, only when unticking without the
' BotaoDesabilitar flag, drops the user grid's data and blanks the profile combo text, before
' reloading the stock-sector list. Any exception is passed to GravaErroGeral and not rethrown, so
' callers get no sign that the reset stopped partway.
Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checada is the value given to each listed checkbox. BotaoDesabilitar only matters when
    ''' Checada is False. Novo(False) unticks the boxes and also clears the grid and combo.
    ''' Novo(False, True) unticks the boxes but leaves the grid and combo as they were. Novo(True)
    ''' ticks the boxes and never touches the grid or combo.
    ''' </summary>
    Private Sub Novo(ByVal Checada As Boolean, Optional BotaoDesabilitar As Boolean = False)

        ' The whole body sits in one Try, so a failure at any step keeps the checkboxes already
        ' assigned and skips every later step, including the list reloads.
        Try

            ' Only the checkboxes named in this list are reset, so a permission checkbox added to
            ' the form must also get a line here or it keeps its previous state on a reset.
            ' Setting Checked raises the control's CheckedChanged event whenever the value
            ' actually changes, so handlers on these boxes run during the reset.
            chkOrcamentoCancelar.Checked = Checada
            chkOrcamentoGestor.Checked = Checada
            chkFianceiroDepartamento.Checked = Checada
            chk_orcamentoVisualizarResumo.Checked = Checada
            chk_OrcamentoExcluirTrans.Checked = Checada
            chk_OrcamentoEstoque.Checked = Checada
            chkOrcamentoTransferencia.Checked = Checada

            chk_Transportadora.Checked = Checada
            chk_imprimir_resumo_movimento.Checked = Checada

            chk_Nfe_Gestor.Checked = Checada
            chk_markup_cadastro.Checked = Checada
            chk_Produto_Nao_Vendido.Checked = Checada
            chk_ReceitasDespesas.Checked = Checada
            chk_Codigo_Cest.Checked = Checada
            chk_RegimeTributario.Checked = Checada
            chk_Cfop.Checked = Checada
            chk_Ncm.Checked = Checada
            chk_NaturezaOperacao.Checked = Checada
            chk_IssFederal.Checked = Checada
            chk_IssMunicipal.Checked = Checada


            chk_ReajustePreco.Checked = Checada
            chk_TabelaPreco.Checked = Checada

            ' Several prefixes are mixed in one routine (chk, chk_ and differing capitalisation);
            ' each line addresses its own control by exact name, so renaming a control on the
            ' designer breaks the matching line here.
            chkArquivoFiscal.Checked = Checada
            chk_bilheteiro_gerar_ingresso.Checked = Checada

            chk_cadastro_usuarios.Checked = Checada
            chk_cadastro_entregadores.Checked = Checada
            chk_cadastro_grupo_subgrupo.Checked = Checada
            chk_cadastro_setores_impressao.Checked = Checada
            chk_cadastro_produtos.Checked = Checada
            chk_cadastro_clientes.Checked = Checada
            chk_cadastro_recebimentos.Checked = Checada

            chk_cadastro_perfil.Checked = Checada
            chk_cadastro_observacoes.Checked = Checada
            chk_cadastro_desconto.Checked = Checada
            chk_ficha_tecnica.Checked = Checada
            chk_cadastro_unidades.Checked = Checada
            chk_cadastro_plano_conta_receita.Checked = Checada
            chk_cadastro_plano_conta_despesa.Checked = Checada
            chk_cadastro_bancos.Checked = Checada
            chk_cadastro_servico_atendimento.Checked = Checada
            chk_cadastro_setor_estoque.Checked = Checada
            chk_cadastro_fornecedores.Checked = Checada
            chk_permitir_exportacao_cadastro.Checked = Checada
            chk_cadastro_comissao_orcamento.Checked = Checada
            chk_markup.Checked = Checada
            chk_gerar_codigo_barras.Checked = Checada

            chk_cadastro_categoria_cliente.Checked = Checada
            chk_mala_direta.Checked = Checada

            chk_categoria_tributacao.Checked = Checada
            chk_cadastro_modelo_etiqueta.Checked = Checada

            chk_cadastro_setor_contato.Checked = Checada

            chk_cadastro_tipo_contato.Checked = Checada
            chk_cadastro_ramo_atividade.Checked = Checada
            chk_configuracoes.Checked = Checada

            chk_acesso_caixa_delivery.Checked = Checada
            chk_abertura_caixa.Checked = Checada
            chk_fechamento_caixa.Checked = Checada
            chk_aplicar_desconto.Checked = Checada
            chk_transferencia_mesa.Checked = Checada
            chk_visualizar_movimento.Checked = Checada
            chk_visualizar_comissao.Checked = Checada
            chk_acesso_central_delivery.Checked = Checada
            chk_realizar_retirada_pagamento.Checked = Checada
            chk_excluir_produto.Checked = Checada
            chk_permitir_fechamento_servico.Checked = Checada
            chk_reimprimir_fechamento_caixa.Checked = Checada
            chk_permitir_cancelamento_comanda.Checked = Checada
            chk_permitir_tranferencia_comanda.Checked = Checada
            chk_permitir_acesso_area_administrativa_tef.Checked = Checada
            chk_incluir_troco.Checked = Checada
            chk_cancelarultimo_cupom_recebido.Checked = Checada
            chk_visualizar_cupons.Checked = Checada
            chk_mapa_cartoes.Checked = Checada
            chk_pos_wifi_caixa.Checked = Checada
            chk_permitir_reabertura_mesa_cartao.Checked = Checada
            chk_calendario_vendas.Checked = Checada
            chk_permitir_acesso_somente_controle_eventos.Checked = Checada
            chk_permitir_alterar_status_portal_ecommerce.Checked = Checada
            chk_permitir_receber_cortesia.Checked = Checada
            chk_permitir_bloquear_desbloquear_cartao.Checked = Checada
            chk_permitir_transferencia_movimento_mesa.Checked = Checada
            chk_permitir_baixa_servico_menor.Checked = Checada
            chkAlterarQuantidade.Checked = Checada
            chk_vendas_produto.Checked = Checada
            chk_servico_taxas.Checked = Checada
            chk_controle_pendura.Checked = Checada
            chk_mesas_fechadas.Checked = Checada
            chk_produtos_transferidos.Checked = Checada
            chk_reabertura_mesa.Checked = Checada
            chk_pegamentos_retiradas.Checked = Checada
            chk_recebimentos.Checked = Checada
            chk_descontos_realizados.Checked = Checada
            chk_produtos_cancelados.Checked = Checada
            chk_troco_extra.Checked = Checada
            chk_vendas_compras.Checked = Checada
            chk_couvert_medio.Checked = Checada
            chk_relatorio_cortesia.Checked = Checada
            chk_resumo_movimento.Checked = Checada


            ' These are separate controls from the similarly named ones above (for example
            ' chk_cadastro_observacao next to chk_cadastro_observacoes, chk_cadastro_entregador
            ' next to chk_cadastro_entregadores), so each pair needs both assignments.
            chk_cadastro_observacao.Checked = Checada
            chk_cadastro_grupo_sub.Checked = Checada
            chk_cadastro_operadores.Checked = Checada
            chk_cadastro_entregador.Checked = Checada
            chk_cadastro_formar_recebimento.Checked = Checada
            chk_cadastro_cliente.Checked = Checada
            chk_cadastro_produtos_venda.Checked = Checada

            ' This checkbox is assigned again, with the same Checada value, in the group that
            ' starts with chk_requisicao_compras, so the later assignment leaves it unchanged.
            chk_compras_cancelar_pedido.Checked = Checada
            chk_permitir_lancamento_credito_debito.Checked = Checada
            chk_permitir_compensar_conta.Checked = Checada
            chk_permitir_excluir_conta.Checked = Checada
            chk_acesso_provisionamento_conta.Checked = Checada
            chk_acesso_fluxo_caixa.Checked = Checada
            chk_permitir_realizar_antecipacao_recebiveis.Checked = Checada
            chk_permitir_efetuar_conciliacao_caixas.Checked = Checada
            chk_permitir_acesso_controle_aporte_emprestimo.Checked = Checada
            chk_acesso_lixeira_sistema.Checked = Checada
            chk_acesso_livro_caixa.Checked = Checada

            chk_gestor_venda.Checked = Checada
            chk_gestor_comissao.Checked = Checada
            chk_permitir_visualizar_vendedores.Checked = Checada
            chk_permitir_gravacao_comissoes.Checked = Checada

            chk_gestor_markup.Checked = Checada
            chk_configuracao_dre.Checked = Checada
            chk_ponto_equilibrio.Checked = Checada
            chk_financeiro_markup.Checked = Checada
            chk_gerente_virtual.Checked = Checada

            chk_Carteira_Bancaria.Checked = Checada
            chk_Configura_NFE.Checked = Checada
            chk_Permite_Emitir_NFE.Checked = Checada
            chk_permitir_excluir_NFE_emitida.Checked = Checada
            chk_Permitir_Carta_Correcao_NFE.Checked = Checada
            chk_Permitir_Inutilizar_Numeracao_NFE.Checked = Checada

            chk_permitir_acesso_central_suporte.Checked = Checada
            chk_incluir_lista_tecnicos.Checked = Checada
            chk_permitir_baixo_os.Checked = Checada
            chk_permitir_excluir_os.Checked = Checada
            chk_permitir_visualizar_agenda.Checked = Checada

            chk_permitir_cadastrar_setores.Checked = Checada
            chk_permitir_cadastro_os.Checked = Checada
            chk_permitir_cadastrar_historico_ocorrencia.Checked = Checada
            chk_permitir_cadastrar_centro_custo.Checked = Checada
            chk_permitir_cadastrar_tabela_preco.Checked = Checada
            chk_permitir_acesso_gestor_Gw.Checked = Checada

            chk_permitir_acesso_valores.Checked = Checada
            chk_permitir_operacoes_administrativas.Checked = Checada
            chk_permitir_acesso_calendario.Checked = Checada
            chk_permitir_cadastro_forma_pgto_revenda.Checked = Checada
            chk_permitir_cadastro_revenda.Checked = Checada
            chk_permitir_alterar_sugestoes_erros.Checked = Checada
            chk_permitir_criacao_documentos.Checked = Checada
            chk_permitir_visualizar_documentos_todos_usuarios.Checked = Checada

            chk_gerar_orcamento.Checked = Checada
            chk_permitir_visualizar_todos_orcamentos.Checked = Checada
            chk_gerar_contrato.Checked = Checada


            chk_cadastrar_local_evento.Checked = Checada
            chk_cadastrar_ordem_servico.Checked = Checada
            chk_gestor_Os.Checked = Checada
            chk_controle_entrada.Checked = Checada
            chk_lancamento_receitas_despesas.Checked = Checada
            chk_gestor_evento.Checked = Checada

            chk_requisicao_compras.Checked = Checada
            chk_solicitacao_compras.Checked = Checada
            chk_cotacao_compras.Checked = Checada
            chk_calendario_contas.Checked = Checada

            chk_emissao_nota_fiscal.Checked = Checada
            chk_entrada_nota_fiscal.Checked = Checada
            chk_gerenciamento_notas.Checked = Checada
            chk_analise_compra.Checked = Checada
            chk_relatorio_solicitacoes.Checked = Checada
            chk_relatorio_cotacoes.Checked = Checada
            chk_relatorio_notas_fiscais.Checked = Checada
            chk_compras_autoriza.Checked = Checada
            chk_compras_cancelar_pedido.Checked = Checada
            chk_compras_pedido_avulso.Checked = Checada

            chk_gerenciamento_contas.Checked = Checada
            chk_antecipacao_recebiveis.Checked = Checada
            chk_transferencia_bancaria.Checked = Checada
            chk_acertos_bancarios.Checked = Checada
            chk_descompensacao_contas.Checked = Checada
            chk_aporte_emprestimo.Checked = Checada
            chk_conciliacao_caixa.Checked = Checada
            chk_balanco.Checked = Checada
            chk_taxa_cartao_ticket_boleto.Checked = Checada
            chk_visualizar_receitas_despesas_realizada_ano.Checked = Checada
            chk_visualizar_receitas_despesas_pendentes_ano.Checked = Checada
            chk_faturamento_compras.Checked = Checada

            chk_acesso_geral_status.Checked = Checada
            chk_requisicao_mercadorias.Checked = Checada
            chk_permitir_gerar_inventario.Checked = Checada
            chk_permitir_produto_producao.Checked = Checada
            chk_permitir_transferencia_entre_estoques.Checked = Checada
            chk_permite_acesso_ficha_kardex.Checked = Checada
            chk_permitir_expedicao_produto.Checked = Checada
            chk_gestor_validade.Checked = Checada
            chk_relatorio_setores_estoque.Checked = Checada
            chk_relatorio_requisicao_estoque.Checked = Checada
            chk_relatorio_producao.Checked = Checada
            chk_relatorio_inventario.Checked = Checada
            chk_relatorio_estoque.Checked = Checada
            chk_relatorio_transferencia_estoque.Checked = Checada
            chk_relatorio_validade.Checked = Checada
            chk_Feriados.Checked = Checada
            chk_requisicao_setor_consumo.Checked = Checada
            chk_rastreamento_estoque.Checked = Checada

            chk_solicitacao_mercadoria.Checked = Checada
            chk_solicitacao_transferencia.Checked = Checada
            chk_relatorio_transferencia_solicitacao.Checked = Checada
            chk_relatorio_requisicao_solicitacao.Checked = Checada


            chkCadastroArquivo.Checked = Checada
            chkExcluirArquivo.Checked = Checada
            chkIncluirArquivo.Checked = Checada
            chkVisualizarArquivo.Checked = Checada
            chkArquivoModificar.Checked = Checada
            chkArquivoMovimentar.Checked = Checada

            ' Set to False even when Checada is True, so ticking everything through Novo(True)
            ' never marks the profile as master; that flag has to be ticked separately afterwards.
            chk_perfil_master.Checked = False

            ' The company list is reloaded after the checkboxes for both values of Checada, so a
            ' reset also refreshes that list rather than keeping whatever was loaded before.
            CarregaListaEmpresas()


            ' The nested tests mean the grid and combo are cleared only in the single case Checada
            ' = False and BotaoDesabilitar = False; any other combination skips straight to the
            ' stock-sector reload.
            If Checada = False Then
                If BotaoDesabilitar = False Then
                    ' Setting DataSource to Nothing detaches the user grid from its data so no
                    ' user rows are shown, and blanking cboPerfil.Text removes the profile name,
                    ' leaving the form ready for a new profile to be typed in.
                    grdControlUsuarios.DataSource = Nothing
                    cboPerfil.Text = ""
                    grdControlUsuarios.DataSource = Nothing
                End If
            End If

            ' The stock-sector list is reloaded last, on every call that gets this far without an
            ' exception, regardless of Checada or BotaoDesabilitar.
            CarregaSetorEstoque()

        Catch ex As Exception
            ' Err.Number and Err.Description are read from Visual Basic's Err object, which the
            ' runtime fills in when an exception is caught. The number is converted to text with
            ' CStr before logging and Nothing is passed as the third argument. The exception is
            ' not rethrown, so execution returns to the caller normally.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try

    End Sub
End Class
