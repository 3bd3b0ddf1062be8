Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.chk_permitir_efetuar_conciliacao_caixas.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_efetuar_conciliacao_caixas.TabIndex = 47
        '
        'chk_permitir_realizar_antecipacao_recebiveis
        '
        Me.chk_permitir_realizar_antecipacao_recebiveis.Location = New System.Drawing.Point(551, 144)
        Me.chk_permitir_realizar_antecipacao_recebiveis.MenuManager = Me.RibbonControl1
        Me.chk_permitir_realizar_antecipacao_recebiveis.Name = "chk_permitir_realizar_antecipacao_recebiveis"
        Me.chk_permitir_realizar_antecipacao_recebiveis.Properties.Caption = "Permiti realizar antecipação de recebiveis"
        Me.chk_permitir_realizar_antecipacao_recebiveis.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_realizar_antecipacao_recebiveis.TabIndex = 46
        '
        'chk_acesso_fluxo_caixa
        '
        Me.chk_acesso_fluxo_caixa.Location = New System.Drawing.Point(3, 69)
        Me.chk_acesso_fluxo_caixa.MenuManager = Me.RibbonControl1
        Me.chk_acesso_fluxo_caixa.Name = "chk_acesso_fluxo_caixa"
        Me.chk_acesso_fluxo_caixa.Properties.Caption = "Acesso ao fluxo de caixa"
        Me.chk_acesso_fluxo_caixa.Size = New System.Drawing.Size(221, 19)
        Me.chk_acesso_fluxo_caixa.TabIndex = 45
        '
        'chk_acesso_provisionamento_conta
        '
        Me.chk_acesso_provisionamento_conta.Location = New System.Drawing.Point(3, 44)
        Me.chk_acesso_provisionamento_conta.MenuManager = Me.RibbonControl1
        Me.chk_acesso_provisionamento_conta.Name = "chk_acesso_provisionamento_conta"
        Me.chk_acesso_provisionamento_conta.Properties.Caption = "Acesso a provisionamento de conta"
        Me.chk_acesso_provisionamento_conta.Size = New System.Drawing.Size(221, 19)
        Me.chk_acesso_provisionamento_conta.TabIndex = 44
        '
        'chk_permitir_excluir_conta
        '
        Me.chk_permitir_excluir_conta.Location = New System.Drawing.Point(551, 69)
        Me.chk_permitir_excluir_conta.MenuManager = Me.RibbonControl1
        Me.chk_permitir_excluir_conta.Name = "chk_permitir_excluir_conta"
        Me.chk_permitir_excluir_conta.Properties.Caption = "permitir excluir conta"
        Me.chk_permitir_excluir_conta.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_excluir_conta.TabIndex = 43
        '
        'chk_permitir_compensar_conta
        '
        Me.chk_permitir_compensar_conta.Location = New System.Drawing.Point(261, 169)
        Me.chk_permitir_compensar_conta.MenuManager = Me.RibbonControl1
        Me.chk_permitir_compensar_conta.Name = "chk_permitir_compensar_conta"
        Me.chk_permitir_compensar_conta.Properties.Caption = "Permitir compensar conta"
        Me.chk_permitir_compensar_conta.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_compensar_conta.TabIndex = 42
        '
        'chk_permitir_lancamento_credito_debito
        '
        Me.chk_permitir_lancamento_credito_debito.Location = New System.Drawing.Point(551, 119)
        Me.chk_permitir_lancamento_credito_debito.MenuManager = Me.RibbonControl1
        Me.chk_permitir_lancamento_credito_debito.Name = "chk_permitir_lancamento_credito_debito"
        Me.chk_permitir_lancamento_credito_debito.Properties.Caption = "Permitir Lançamento de crédito e debito"
        Me.chk_permitir_lancamento_credito_debito.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_lancamento_credito_debito.TabIndex = 41
        '
        'Aba_Assistencia
        '
        Me.Aba_Assistencia.AllowTouchScroll = True
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_cadastrar_tabela_preco)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_cadastrar_centro_custo)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_cadastrar_historico_ocorrencia)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_cadastro_os)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_cadastrar_setores)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_visualizar_agenda)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_excluir_os)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_baixo_os)
        Me.Aba_Assistencia.Controls.Add(Me.chk_incluir_lista_tecnicos)
        Me.Aba_Assistencia.Controls.Add(Me.chk_permitir_acesso_central_suporte)
        Me.Aba_Assistencia.Name = "Aba_Assistencia"
        Me.Aba_Assistencia.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Assistencia.TabPageWidth = 10
        Me.Aba_Assistencia.Text = "Assistencia"
        '
        'chk_permitir_cadastrar_tabela_preco
        '
        Me.chk_permitir_cadastrar_tabela_preco.Location = New System.Drawing.Point(3, 119)
        Me.chk_permitir_cadastrar_tabela_preco.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastrar_tabela_preco.Name = "chk_permitir_cadastrar_tabela_preco"
        Me.chk_permitir_cadastrar_tabela_preco.Properties.Caption = "Permitir cadastrar tabela de preço"
        Me.chk_permitir_cadastrar_tabela_preco.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_cadastrar_tabela_preco.TabIndex = 50
        '
        'chk_permitir_cadastrar_centro_custo
        '
        Me.chk_permitir_cadastrar_centro_custo.Location = New System.Drawing.Point(3, 94)
        Me.chk_permitir_cadastrar_centro_custo.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastrar_centro_custo.Name = "chk_permitir_cadastrar_centro_custo"
        Me.chk_permitir_cadastrar_centro_custo.Properties.Caption = "Permitir cadastrar centro de custo"
        Me.chk_permitir_cadastrar_centro_custo.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_cadastrar_centro_custo.TabIndex = 49
        '
        'chk_permitir_cadastrar_historico_ocorrencia
        '
        Me.chk_permitir_cadastrar_historico_ocorrencia.Location = New System.Drawing.Point(3, 144)
        Me.chk_permitir_cadastrar_historico_ocorrencia.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastrar_historico_ocorrencia.Name = "chk_permitir_cadastrar_historico_ocorrencia"
        Me.chk_permitir_cadastrar_historico_ocorrencia.Properties.Caption = "Permitir cadastrar histórico de ocorrência"
        Me.chk_permitir_cadastrar_historico_ocorrencia.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_cadastrar_historico_ocorrencia.TabIndex = 48
        '
        'chk_permitir_cadastro_os
        '
        Me.chk_permitir_cadastro_os.Location = New System.Drawing.Point(246, 19)
        Me.chk_permitir_cadastro_os.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastro_os.Name = "chk_permitir_cadastro_os"
        Me.chk_permitir_cadastro_os.Properties.Caption = "Permitir cadastro de Os"
        Me.chk_permitir_cadastro_os.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_cadastro_os.TabIndex = 47
        '
        'chk_permitir_cadastrar_setores
        '
        Me.chk_permitir_cadastrar_setores.Location = New System.Drawing.Point(3, 169)
        Me.chk_permitir_cadastrar_setores.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastrar_setores.Name = "chk_permitir_cadastrar_setores"
        Me.chk_permitir_cadastrar_setores.Properties.Caption = "Permitir cadastras setores"
        Me.chk_permitir_cadastrar_setores.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_cadastrar_setores.TabIndex = 46
        '
        'chk_permitir_visualizar_agenda
        '
        Me.chk_permitir_visualizar_agenda.Location = New System.Drawing.Point(246, 69)
        Me.chk_permitir_visualizar_agenda.MenuManager = Me.RibbonControl1
        Me.chk_permitir_visualizar_agenda.Name = "chk_permitir_visualizar_agenda"
        Me.chk_permitir_visualizar_agenda.Properties.Caption = "Permitir visualizar agenda"
        Me.chk_permitir_visualizar_agenda.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_visualizar_agenda.TabIndex = 45
        '
        'chk_permitir_excluir_os
        '
        Me.chk_permitir_excluir_os.Location = New System.Drawing.Point(246, 44)
        Me.chk_permitir_excluir_os.MenuManager = Me.RibbonControl1
        Me.chk_permitir_excluir_os.Name = "chk_permitir_excluir_os"
        Me.chk_permitir_excluir_os.Properties.Caption = "Permitir Excluir Os"
        Me.chk_permitir_excluir_os.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_excluir_os.TabIndex = 44
        '
        'chk_permitir_baixo_os
        '
        Me.chk_permitir_baixo_os.Location = New System.Drawing.Point(3, 69)
        Me.chk_permitir_baixo_os.MenuManager = Me.RibbonControl1
        Me.chk_permitir_baixo_os.Name = "chk_permitir_baixo_os"
        Me.chk_permitir_baixo_os.Properties.Caption = "Permitir Baixa de Os"
        Me.chk_permitir_baixo_os.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_baixo_os.TabIndex = 43
        '
        'chk_incluir_lista_tecnicos
        '
        Me.chk_incluir_lista_tecnicos.Location = New System.Drawing.Point(3, 19)
        Me.chk_incluir_lista_tecnicos.MenuManager = Me.RibbonControl1
        Me.chk_incluir_lista_tecnicos.Name = "chk_incluir_lista_tecnicos"
        Me.chk_incluir_lista_tecnicos.Properties.Caption = "Incluir na lista de Técnicos"
        Me.chk_incluir_lista_tecnicos.Size = New System.Drawing.Size(237, 19)
        Me.chk_incluir_lista_tecnicos.TabIndex = 42
        '
        'chk_permitir_acesso_central_suporte
        '
        Me.chk_permitir_acesso_central_suporte.Location = New System.Drawing.Point(3, 44)
        Me.chk_permitir_acesso_central_suporte.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_central_suporte.Name = "chk_permitir_acesso_central_suporte"
        Me.chk_permitir_acesso_central_suporte.Properties.Caption = "Permitir acesso a central de suporte"
        Me.chk_permitir_acesso_central_suporte.Size = New System.Drawing.Size(237, 19)
        Me.chk_permitir_acesso_central_suporte.TabIndex = 41
        '
        'Aba_NFE
        '
        Me.Aba_NFE.Controls.Add(Me.chk_Nfe_Gestor)
        Me.Aba_NFE.Controls.Add(Me.chk_Permitir_Inutilizar_Numeracao_NFE)
        Me.Aba_NFE.Controls.Add(Me.chk_Permitir_Carta_Correcao_NFE)
        Me.Aba_NFE.Controls.Add(Me.chk_permitir_excluir_NFE_emitida)
        Me.Aba_NFE.Controls.Add(Me.chk_Permite_Emitir_NFE)
        Me.Aba_NFE.Controls.Add(Me.chk_Configura_NFE)
        Me.Aba_NFE.Name = "Aba_NFE"
        Me.Aba_NFE.Size = New System.Drawing.Size(974, 207)
        Me.Aba_NFE.TabPageWidth = 10
        Me.Aba_NFE.Text = "NFE"
        '
        'chk_Nfe_Gestor
        '
        Me.chk_Nfe_Gestor.Location = New System.Drawing.Point(3, 44)
        Me.chk_Nfe_Gestor.MenuManager = Me.RibbonControl1
        Me.chk_Nfe_Gestor.Name = "chk_Nfe_Gestor"
        Me.chk_Nfe_Gestor.Properties.Caption = "Gestor NFe"
        Me.chk_Nfe_Gestor.Size = New System.Drawing.Size(114, 19)
        Me.chk_Nfe_Gestor.TabIndex = 46
        '
        'chk_Permitir_Inutilizar_Numeracao_NFE
        '
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.Location = New System.Drawing.Point(3, 144)
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.MenuManager = Me.RibbonControl1
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.Name = "chk_Permitir_Inutilizar_Numeracao_NFE"
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.Properties.Caption = "Permitir Inutilizar Numeração da Nfe"
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.Size = New System.Drawing.Size(205, 19)
        Me.chk_Permitir_Inutilizar_Numeracao_NFE.TabIndex = 45
        '
        'chk_Permitir_Carta_Correcao_NFE
        '
        Me.chk_Permitir_Carta_Correcao_NFE.Location = New System.Drawing.Point(3, 69)
        Me.chk_Permitir_Carta_Correcao_NFE.MenuManager = Me.RibbonControl1
        Me.chk_Permitir_Carta_Correcao_NFE.Name = "chk_Permitir_Carta_Correcao_NFE"
        Me.chk_Permitir_Carta_Correcao_NFE.Properties.Caption = "Permitir carta de correção"
        Me.chk_Permitir_Carta_Correcao_NFE.Size = New System.Drawing.Size(178, 19)
        Me.chk_Permitir_Carta_Correcao_NFE.TabIndex = 44
        '
        'chk_permitir_excluir_NFE_emitida
        '
        Me.chk_permitir_excluir_NFE_emitida.Location = New System.Drawing.Point(3, 119)
        Me.chk_permitir_excluir_NFE_emitida.MenuManager = Me.RibbonControl1
        Me.chk_permitir_excluir_NFE_emitida.Name = "chk_permitir_excluir_NFE_emitida"
        Me.chk_permitir_excluir_NFE_emitida.Properties.Caption = "Permitir Excluir Nfe já emitida"
        Me.chk_permitir_excluir_NFE_emitida.Size = New System.Drawing.Size(178, 19)
        Me.chk_permitir_excluir_NFE_emitida.TabIndex = 43
        '
        'chk_Permite_Emitir_NFE
        '
        Me.chk_Permite_Emitir_NFE.Location = New System.Drawing.Point(3, 94)
        Me.chk_Permite_Emitir_NFE.MenuManager = Me.RibbonControl1
        Me.chk_Permite_Emitir_NFE.Name = "chk_Permite_Emitir_NFE"
        Me.chk_Permite_Emitir_NFE.Properties.Caption = "Permite Emitir NFE"
        Me.chk_Permite_Emitir_NFE.Size = New System.Drawing.Size(112, 19)
        Me.chk_Permite_Emitir_NFE.TabIndex = 42
        '
        'chk_Configura_NFE
        '
        Me.chk_Configura_NFE.Location = New System.Drawing.Point(3, 19)
        Me.chk_Configura_NFE.MenuManager = Me.RibbonControl1
        Me.chk_Configura_NFE.Name = "chk_Configura_NFE"
        Me.chk_Configura_NFE.Properties.Caption = "Configuração NFE"
        Me.chk_Configura_NFE.Size = New System.Drawing.Size(114, 19)
        Me.chk_Configura_NFE.TabIndex = 41
        '
        'Aba_Gw
        '
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_alterar_sugestoes_erros)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_cadastro_revenda)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_cadastro_forma_pgto_revenda)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_acesso_calendario)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_operacoes_administrativas)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_acesso_valores)
        Me.Aba_Gw.Controls.Add(Me.chk_permitir_acesso_gestor_Gw)
        Me.Aba_Gw.Name = "Aba_Gw"
        Me.Aba_Gw.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Gw.Text = "Gw"
        '
        'chk_permitir_alterar_sugestoes_erros
        '
        Me.chk_permitir_alterar_sugestoes_erros.Location = New System.Drawing.Point(3, 94)
        Me.chk_permitir_alterar_sugestoes_erros.MenuManager = Me.RibbonControl1
        Me.chk_permitir_alterar_sugestoes_erros.Name = "chk_permitir_alterar_sugestoes_erros"
        Me.chk_permitir_alterar_sugestoes_erros.Properties.Caption = "Permitir alterar sugestões/erros"
        Me.chk_permitir_alterar_sugestoes_erros.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_alterar_sugestoes_erros.TabIndex = 47
        '
        'chk_permitir_cadastro_revenda
        '
        Me.chk_permitir_cadastro_revenda.Location = New System.Drawing.Point(3, 119)
        Me.chk_permitir_cadastro_revenda.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastro_revenda.Name = "chk_permitir_cadastro_revenda"
        Me.chk_permitir_cadastro_revenda.Properties.Caption = "Permitir cadastro de revenda"
        Me.chk_permitir_cadastro_revenda.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_cadastro_revenda.TabIndex = 46
        '
        'chk_permitir_cadastro_forma_pgto_revenda
        '
        Me.chk_permitir_cadastro_forma_pgto_revenda.Location = New System.Drawing.Point(3, 144)
        Me.chk_permitir_cadastro_forma_pgto_revenda.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cadastro_forma_pgto_revenda.Name = "chk_permitir_cadastro_forma_pgto_revenda"
        Me.chk_permitir_cadastro_forma_pgto_revenda.Properties.Caption = "Permitir cadastro forma de pgto revenda"
        Me.chk_permitir_cadastro_forma_pgto_revenda.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_cadastro_forma_pgto_revenda.TabIndex = 45
        '
        'chk_permitir_acesso_calendario
        '
        Me.chk_permitir_acesso_calendario.Location = New System.Drawing.Point(3, 19)
        Me.chk_permitir_acesso_calendario.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_calendario.Name = "chk_permitir_acesso_calendario"
        Me.chk_permitir_acesso_calendario.Properties.Caption = "Permitir acesso ao calendário"
        Me.chk_permitir_acesso_calendario.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_acesso_calendario.TabIndex = 44
        '
        'chk_permitir_operacoes_administrativas
        '
        Me.chk_permitir_operacoes_administrativas.Location = New System.Drawing.Point(3, 169)
        Me.chk_permitir_operacoes_administrativas.MenuManager = Me.RibbonControl1
        Me.chk_permitir_operacoes_administrativas.Name = "chk_permitir_operacoes_administrativas"
        Me.chk_permitir_operacoes_administrativas.Properties.Caption = "Permitir operações administrativas"
        Me.chk_permitir_operacoes_administrativas.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_operacoes_administrativas.TabIndex = 43
        '
        'chk_permitir_acesso_valores
        '
        Me.chk_permitir_acesso_valores.Location = New System.Drawing.Point(3, 69)
        Me.chk_permitir_acesso_valores.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_valores.Name = "chk_permitir_acesso_valores"
        Me.chk_permitir_acesso_valores.Properties.Caption = "Permitir acesso a valores"
        Me.chk_permitir_acesso_valores.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_acesso_valores.TabIndex = 42
        '
        'chk_permitir_acesso_gestor_Gw
        '
        Me.chk_permitir_acesso_gestor_Gw.Location = New System.Drawing.Point(3, 44)
        Me.chk_permitir_acesso_gestor_Gw.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_gestor_Gw.Name = "chk_permitir_acesso_gestor_Gw"
        Me.chk_permitir_acesso_gestor_Gw.Properties.Caption = "Permitir acesso ao gestor Gw"
        Me.chk_permitir_acesso_gestor_Gw.Size = New System.Drawing.Size(222, 19)
        Me.chk_permitir_acesso_gestor_Gw.TabIndex = 41
        '
        'Aba_Documentos
        '
        Me.Aba_Documentos.Controls.Add(Me.chk_permitir_visualizar_documentos_todos_usuarios)
        Me.Aba_Documentos.Controls.Add(Me.chk_permitir_criacao_documentos)
        Me.Aba_Documentos.Name = "Aba_Documentos"
        Me.Aba_Documentos.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Documentos.Text = "Documentos"
        '
        'chk_permitir_visualizar_documentos_todos_usuarios
        '
        Me.chk_permitir_visualizar_documentos_todos_usuarios.Location = New System.Drawing.Point(3, 44)
        Me.chk_permitir_visualizar_documentos_todos_usuarios.MenuManager = Me.RibbonControl1
        Me.chk_permitir_visualizar_documentos_todos_usuarios.Name = "chk_permitir_visualizar_documentos_todos_usuarios"
        Me.chk_permitir_visualizar_documentos_todos_usuarios.Properties.Caption = "Permitir visualizar documentos de todos os usuários"
        Me.chk_permitir_visualizar_documentos_todos_usuarios.Size = New System.Drawing.Size(275, 19)
        Me.chk_permitir_visualizar_documentos_todos_usuarios.TabIndex = 42
        '
        'chk_permitir_criacao_documentos
        '
        Me.chk_permitir_criacao_documentos.Location = New System.Drawing.Point(3, 19)
        Me.chk_permitir_criacao_documentos.MenuManager = Me.RibbonControl1
        Me.chk_permitir_criacao_documentos.Name = "chk_permitir_criacao_documentos"
        Me.chk_permitir_criacao_documentos.Properties.Caption = "Permitir criação de documentos"
        Me.chk_permitir_criacao_documentos.Size = New System.Drawing.Size(275, 19)
        Me.chk_permitir_criacao_documentos.TabIndex = 41
        '
        'Aba_Orcamento
        '
        Me.Aba_Orcamento.Controls.Add(Me.chkOrcamentoCancelar)
        Me.Aba_Orcamento.Controls.Add(Me.chkOrcamentoGestor)
        Me.Aba_Orcamento.Controls.Add(Me.chk_orcamentoVisualizarResumo)
        Me.Aba_Orcamento.Controls.Add(Me.chk_OrcamentoExcluirTrans)
        Me.Aba_Orcamento.Controls.Add(Me.chk_OrcamentoEstoque)
        Me.Aba_Orcamento.Controls.Add(Me.chkOrcamentoTransferencia)
        Me.Aba_Orcamento.Controls.Add(Me.chk_gestor_evento)
        Me.Aba_Orcamento.Controls.Add(Me.chk_lancamento_receitas_despesas)
        Me.Aba_Orcamento.Controls.Add(Me.chk_controle_entrada)
        Me.Aba_Orcamento.Controls.Add(Me.chk_gestor_Os)
        Me.Aba_Orcamento.Controls.Add(Me.chk_cadastrar_ordem_servico)
        Me.Aba_Orcamento.Controls.Add(Me.chk_cadastrar_local_evento)
        Me.Aba_Orcamento.Controls.Add(Me.chk_gerar_contrato)
        Me.Aba_Orcamento.Controls.Add(Me.chk_permitir_visualizar_todos_orcamentos)
        Me.Aba_Orcamento.Controls.Add(Me.chk_gerar_orcamento)
        Me.Aba_Orcamento.Name = "Aba_Orcamento"
        Me.Aba_Orcamento.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Orcamento.Text = "Orçamento"
        '
        'chk_orcamentoVisualizarResumo
        '
        Me.chk_orcamentoVisualizarResumo.Location = New System.Drawing.Point(223, 144)
        Me.chk_orcamentoVisualizarResumo.MenuManager = Me.RibbonControl1
        Me.chk_orcamentoVisualizarResumo.Name = "chk_orcamentoVisualizarResumo"
        Me.chk_orcamentoVisualizarResumo.Properties.Caption = "Permitir Visualizar Resumo"
        Me.chk_orcamentoVisualizarResumo.Size = New System.Drawing.Size(214, 19)
        Me.chk_orcamentoVisualizarResumo.TabIndex = 53
        '
        'chk_OrcamentoExcluirTrans
        '
        Me.chk_OrcamentoExcluirTrans.Location = New System.Drawing.Point(223, 119)
        Me.chk_OrcamentoExcluirTrans.MenuManager = Me.RibbonControl1
        Me.chk_OrcamentoExcluirTrans.Name = "chk_OrcamentoExcluirTrans"
        Me.chk_OrcamentoExcluirTrans.Properties.Caption = "Permitir Excluir Transferências"
        Me.chk_OrcamentoExcluirTrans.Size = New System.Drawing.Size(214, 19)
        Me.chk_OrcamentoExcluirTrans.TabIndex = 52
        '
        'chk_OrcamentoEstoque
        '
        Me.chk_OrcamentoEstoque.Location = New System.Drawing.Point(223, 94)
        Me.chk_OrcamentoEstoque.MenuManager = Me.RibbonControl1
        Me.chk_OrcamentoEstoque.Name = "chk_OrcamentoEstoque"
        Me.chk_OrcamentoEstoque.Properties.Caption = "Cadastro de Estoque"
        Me.chk_OrcamentoEstoque.Size = New System.Drawing.Size(214, 19)
        Me.chk_OrcamentoEstoque.TabIndex = 51
        '
        'chkOrcamentoTransferencia
        '
        Me.chkOrcamentoTransferencia.Location = New System.Drawing.Point(223, 69)
        Me.chkOrcamentoTransferencia.MenuManager = Me.RibbonControl1
        Me.chkOrcamentoTransferencia.Name = "chkOrcamentoTransferencia"
        Me.chkOrcamentoTransferencia.Properties.Caption = "Transferência de Estoque"
        Me.chkOrcamentoTransferencia.Size = New System.Drawing.Size(214, 19)
        Me.chkOrcamentoTransferencia.TabIndex = 50
        '
        'chk_gestor_evento
        '
        Me.chk_gestor_evento.Location = New System.Drawing.Point(3, 169)
        Me.chk_gestor_evento.MenuManager = Me.RibbonControl1
        Me.chk_gestor_evento.Name = "chk_gestor_evento"
        Me.chk_gestor_evento.Properties.Caption = "Gestor de evento"
        Me.chk_gestor_evento.Size = New System.Drawing.Size(214, 19)
        Me.chk_gestor_evento.TabIndex = 49
        '
        'chk_lancamento_receitas_despesas
        '
        Me.chk_lancamento_receitas_despesas.Location = New System.Drawing.Point(223, 19)
        Me.chk_lancamento_receitas_despesas.MenuManager = Me.RibbonControl1
        Me.chk_lancamento_receitas_despesas.Name = "chk_lancamento_receitas_despesas"
        Me.chk_lancamento_receitas_despesas.Properties.Caption = "Lançamento de receitas e despesas"
        Me.chk_lancamento_receitas_despesas.Size = New System.Drawing.Size(214, 19)
        Me.chk_lancamento_receitas_despesas.TabIndex = 48
        '
        'chk_controle_entrada
        '
        Me.chk_controle_entrada.Location = New System.Drawing.Point(3, 69)
        Me.chk_controle_entrada.MenuManager = Me.RibbonControl1
        Me.chk_controle_entrada.Name = "chk_controle_entrada"
        Me.chk_controle_entrada.Properties.Caption = "Controle de Entrada"
        Me.chk_controle_entrada.Size = New System.Drawing.Size(214, 19)
        Me.chk_controle_entrada.TabIndex = 47
        '
        'chk_gestor_Os
        '
        Me.chk_gestor_Os.Location = New System.Drawing.Point(3, 144)
        Me.chk_gestor_Os.MenuManager = Me.RibbonControl1
        Me.chk_gestor_Os.Name = "chk_gestor_Os"
        Me.chk_gestor_Os.Properties.Caption = "Gestor de Os"
        Me.chk_gestor_Os.Size = New System.Drawing.Size(214, 19)
        Me.chk_gestor_Os.TabIndex = 46
        '
        'chk_cadastrar_ordem_servico
        '
        Me.chk_cadastrar_ordem_servico.Location = New System.Drawing.Point(3, 44)
        Me.chk_cadastrar_ordem_servico.MenuManager = Me.RibbonControl1
        Me.chk_cadastrar_ordem_servico.Name = "chk_cadastrar_ordem_servico"
        Me.chk_cadastrar_ordem_servico.Properties.Caption = "Cadastrar ordem de serviço"
        Me.chk_cadastrar_ordem_servico.Size = New System.Drawing.Size(214, 19)
        Me.chk_cadastrar_ordem_servico.TabIndex = 45
        '
        'chk_cadastrar_local_evento
        '
        Me.chk_cadastrar_local_evento.Location = New System.Drawing.Point(3, 19)
        Me.chk_cadastrar_local_evento.MenuManager = Me.RibbonControl1
        Me.chk_cadastrar_local_evento.Name = "chk_cadastrar_local_evento"
        Me.chk_cadastrar_local_evento.Properties.Caption = "Cadastrar local de evento"
        Me.chk_cadastrar_local_evento.Size = New System.Drawing.Size(214, 19)
        Me.chk_cadastrar_local_evento.TabIndex = 44
        '
        'chk_gerar_contrato
        '
        Me.chk_gerar_contrato.Location = New System.Drawing.Point(3, 94)
        Me.chk_gerar_contrato.MenuManager = Me.RibbonControl1
        Me.chk_gerar_contrato.Name = "chk_gerar_contrato"
        Me.chk_gerar_contrato.Properties.Caption = "Gerar contrato"
        Me.chk_gerar_contrato.Size = New System.Drawing.Size(214, 19)
        Me.chk_gerar_contrato.TabIndex = 43
        '
        'chk_permitir_visualizar_todos_orcamentos
        '
        Me.chk_permitir_visualizar_todos_orcamentos.Location = New System.Drawing.Point(223, 44)
        Me.chk_permitir_visualizar_todos_orcamentos.MenuManager = Me.RibbonControl1
        Me.chk_permitir_visualizar_todos_orcamentos.Name = "chk_permitir_visualizar_todos_orcamentos"
        Me.chk_permitir_visualizar_todos_orcamentos.Properties.Caption = "Permitir visualizar todos os orçamentos"
        Me.chk_permitir_visualizar_todos_orcamentos.Size = New System.Drawing.Size(214, 19)
        Me.chk_permitir_visualizar_todos_orcamentos.TabIndex = 42
        '
        'chk_gerar_orcamento
        '
        Me.chk_gerar_orcamento.Location = New System.Drawing.Point(3, 119)
        Me.chk_gerar_orcamento.MenuManager = Me.RibbonControl1
        Me.chk_gerar_orcamento.Name = "chk_gerar_orcamento"
        Me.chk_gerar_orcamento.Properties.Caption = "Gerar orçamento"
        Me.chk_gerar_orcamento.Size = New System.Drawing.Size(214, 19)
        Me.chk_gerar_orcamento.TabIndex = 41
        '
        'Aba_Compras
        '
        Me.Aba_Compras.Controls.Add(Me.chk_compras_pedido_avulso)
        Me.Aba_Compras.Controls.Add(Me.chk_compras_cancelar_pedido)
        Me.Aba_Compras.Controls.Add(Me.chk_compras_autoriza)
        Me.Aba_Compras.Controls.Add(Me.chk_relatorio_notas_fiscais)
        Me.Aba_Compras.Controls.Add(Me.chk_relatorio_cotacoes)
        Me.Aba_Compras.Controls.Add(Me.chk_relatorio_solicitacoes)
        Me.Aba_Compras.Controls.Add(Me.chk_analise_compra)
        Me.Aba_Compras.Controls.Add(Me.chk_gerenciamento_notas)
        Me.Aba_Compras.Controls.Add(Me.chk_entrada_nota_fiscal)
        Me.Aba_Compras.Controls.Add(Me.chk_emissao_nota_fiscal)
        Me.Aba_Compras.Controls.Add(Me.chk_calendario_contas)
        Me.Aba_Compras.Controls.Add(Me.chk_cotacao_compras)
        Me.Aba_Compras.Controls.Add(Me.chk_solicitacao_compras)
        Me.Aba_Compras.Controls.Add(Me.chk_requisicao_compras)
        Me.Aba_Compras.Name = "Aba_Compras"
        Me.Aba_Compras.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Compras.Text = "Compras"
        '
        'chk_compras_pedido_avulso
        '
        Me.chk_compras_pedido_avulso.Location = New System.Drawing.Point(3, 69)
        Me.chk_compras_pedido_avulso.MenuManager = Me.RibbonControl1
        Me.chk_compras_pedido_avulso.Name = "chk_compras_pedido_avulso"
        Me.chk_compras_pedido_avulso.Properties.Caption = "Compras  Pedido Avulso"
        Me.chk_compras_pedido_avulso.Size = New System.Drawing.Size(157, 19)
        Me.chk_compras_pedido_avulso.TabIndex = 54
        '
        'chk_compras_cancelar_pedido
        '
        Me.chk_compras_cancelar_pedido.Location = New System.Drawing.Point(190, 19)
        Me.chk_compras_cancelar_pedido.MenuManager = Me.RibbonControl1
        Me.chk_compras_cancelar_pedido.Name = "chk_compras_cancelar_pedido"
        Me.chk_compras_cancelar_pedido.Properties.Caption = "Permite cancelar pedido"
        Me.chk_compras_cancelar_pedido.Size = New System.Drawing.Size(178, 19)
        Me.chk_compras_cancelar_pedido.TabIndex = 53
        '
        'chk_compras_autoriza
        '
        Me.chk_compras_autoriza.Location = New System.Drawing.Point(190, 44)
        Me.chk_compras_autoriza.MenuManager = Me.RibbonControl1
        Me.chk_compras_autoriza.Name = "chk_compras_autoriza"
        Me.chk_compras_autoriza.Properties.Caption = "Permitir autorização de compras"
        Me.chk_compras_autoriza.Size = New System.Drawing.Size(178, 19)
        Me.chk_compras_autoriza.TabIndex = 52
        '
        'chk_relatorio_notas_fiscais
        '
        Me.chk_relatorio_notas_fiscais.Location = New System.Drawing.Point(190, 119)
        Me.chk_relatorio_notas_fiscais.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_notas_fiscais.Name = "chk_relatorio_notas_fiscais"
        Me.chk_relatorio_notas_fiscais.Properties.Caption = "Relatórios de notas fiscais"
        Me.chk_relatorio_notas_fiscais.Size = New System.Drawing.Size(178, 19)
        Me.chk_relatorio_notas_fiscais.TabIndex = 51
        '
        'chk_relatorio_cotacoes
        '
        Me.chk_relatorio_cotacoes.Location = New System.Drawing.Point(190, 69)
        Me.chk_relatorio_cotacoes.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_cotacoes.Name = "chk_relatorio_cotacoes"
        Me.chk_relatorio_cotacoes.Properties.Caption = "Relatório de cotações"
        Me.chk_relatorio_cotacoes.Size = New System.Drawing.Size(178, 19)
        Me.chk_relatorio_cotacoes.TabIndex = 50
        '
        'chk_relatorio_solicitacoes
        '
        Me.chk_relatorio_solicitacoes.Location = New System.Drawing.Point(190, 94)
        Me.chk_relatorio_solicitacoes.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_solicitacoes.Name = "chk_relatorio_solicitacoes"
        Me.chk_relatorio_solicitacoes.Properties.Caption = "Relatório de solicitações"
        Me.chk_relatorio_solicitacoes.Size = New System.Drawing.Size(178, 19)
        Me.chk_relatorio_solicitacoes.TabIndex = 49
        '
        'chk_analise_compra
        '
        Me.chk_analise_compra.Location = New System.Drawing.Point(3, 19)
        Me.chk_analise_compra.MenuManager = Me.RibbonControl1
        Me.chk_analise_compra.Name = "chk_analise_compra"
        Me.chk_analise_compra.Properties.Caption = "Análise de compra"
        Me.chk_analise_compra.Size = New System.Drawing.Size(157, 19)
        Me.chk_analise_compra.TabIndex = 48
        '
        'chk_gerenciamento_notas
        '
        Me.chk_gerenciamento_notas.Location = New System.Drawing.Point(3, 169)
        Me.chk_gerenciamento_notas.MenuManager = Me.RibbonControl1
        Me.chk_gerenciamento_notas.Name = "chk_gerenciamento_notas"
        Me.chk_gerenciamento_notas.Properties.Caption = "Gerenciamento de notas"
        Me.chk_gerenciamento_notas.Size = New System.Drawing.Size(157, 19)
        Me.chk_gerenciamento_notas.TabIndex = 47
        '
        'chk_entrada_nota_fiscal
        '
        Me.chk_entrada_nota_fiscal.Location = New System.Drawing.Point(3, 144)
        Me.chk_entrada_nota_fiscal.MenuManager = Me.RibbonControl1
        Me.chk_entrada_nota_fiscal.Name = "chk_entrada_nota_fiscal"
        Me.chk_entrada_nota_fiscal.Properties.Caption = "Entrada de nota fiscal"
        Me.chk_entrada_nota_fiscal.Size = New System.Drawing.Size(157, 19)
        Me.chk_entrada_nota_fiscal.TabIndex = 46
        '
        'chk_emissao_nota_fiscal
        '
        Me.chk_emissao_nota_fiscal.Location = New System.Drawing.Point(3, 119)
        Me.chk_emissao_nota_fiscal.MenuManager = Me.RibbonControl1
        Me.chk_emissao_nota_fiscal.Name = "chk_emissao_nota_fiscal"
        Me.chk_emissao_nota_fiscal.Properties.Caption = "Emissão de nota fiscal"
        Me.chk_emissao_nota_fiscal.Size = New System.Drawing.Size(157, 19)
        Me.chk_emissao_nota_fiscal.TabIndex = 45
        '
        'chk_calendario_contas
        '
        Me.chk_calendario_contas.Location = New System.Drawing.Point(3, 44)
        Me.chk_calendario_contas.MenuManager = Me.RibbonControl1
        Me.chk_calendario_contas.Name = "chk_calendario_contas"
        Me.chk_calendario_contas.Properties.Caption = "Calendário de Entregas"
        Me.chk_calendario_contas.Size = New System.Drawing.Size(157, 19)
        Me.chk_calendario_contas.TabIndex = 44
        '
        'chk_cotacao_compras
        '
        Me.chk_cotacao_compras.Location = New System.Drawing.Point(3, 94)
        Me.chk_cotacao_compras.MenuManager = Me.RibbonControl1
        Me.chk_cotacao_compras.Name = "chk_cotacao_compras"
        Me.chk_cotacao_compras.Properties.Caption = "Cotação de Compras"
        Me.chk_cotacao_compras.Size = New System.Drawing.Size(157, 19)
        Me.chk_cotacao_compras.TabIndex = 43
        '
        'chk_solicitacao_compras
        '
        Me.chk_solicitacao_compras.Location = New System.Drawing.Point(190, 169)
        Me.chk_solicitacao_compras.MenuManager = Me.RibbonControl1
        Me.chk_solicitacao_compras.Name = "chk_solicitacao_compras"
        Me.chk_solicitacao_compras.Properties.Caption = "Solicitação de compras"
        Me.chk_solicitacao_compras.Size = New System.Drawing.Size(178, 19)
        Me.chk_solicitacao_compras.TabIndex = 42
        '
        'chk_requisicao_compras
        '
        Me.chk_requisicao_compras.Location = New System.Drawing.Point(190, 144)
        Me.chk_requisicao_compras.MenuManager = Me.RibbonControl1
        Me.chk_requisicao_compras.Name = "chk_requisicao_compras"
        Me.chk_requisicao_compras.Properties.Caption = "Requisição de compras"
        Me.chk_requisicao_compras.Size = New System.Drawing.Size(178, 19)
        Me.chk_requisicao_compras.TabIndex = 41
        '
        'Aba_Relatorio_Financeiro
        '
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_ReceitasDespesas)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_taxa_cartao_ticket_boleto)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_balanco)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_conciliacao_caixa)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_aporte_emprestimo)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_descompensacao_contas)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_acertos_bancarios)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_transferencia_bancaria)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_antecipacao_recebiveis)
        Me.Aba_Relatorio_Financeiro.Controls.Add(Me.chk_gerenciamento_contas)
        Me.Aba_Relatorio_Financeiro.Name = "Aba_Relatorio_Financeiro"
        Me.Aba_Relatorio_Financeiro.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Relatorio_Financeiro.Text = "Relatório Financeiro"
        '
        'chk_ReceitasDespesas
        '
        Me.chk_ReceitasDespesas.Location = New System.Drawing.Point(9, 163)
        Me.chk_ReceitasDespesas.MenuManager = Me.RibbonControl1
        Me.chk_ReceitasDespesas.Name = "chk_ReceitasDespesas"
        Me.chk_ReceitasDespesas.Properties.Caption = "Receitas X Despesas"
        Me.chk_ReceitasDespesas.Size = New System.Drawing.Size(156, 19)
        Me.chk_ReceitasDespesas.TabIndex = 50
        '
        'chk_taxa_cartao_ticket_boleto
        '
        Me.chk_taxa_cartao_ticket_boleto.Location = New System.Drawing.Point(207, 13)
        Me.chk_taxa_cartao_ticket_boleto.MenuManager = Me.RibbonControl1
        Me.chk_taxa_cartao_ticket_boleto.Name = "chk_taxa_cartao_ticket_boleto"
        Me.chk_taxa_cartao_ticket_boleto.Properties.Caption = "Taxas (Cartão/ Ticket/ Boleto)"
        Me.chk_taxa_cartao_ticket_boleto.Size = New System.Drawing.Size(169, 19)
        Me.chk_taxa_cartao_ticket_boleto.TabIndex = 49
        '
        'chk_balanco
        '
        Me.chk_balanco.Location = New System.Drawing.Point(207, 63)
        Me.chk_balanco.MenuManager = Me.RibbonControl1
        Me.chk_balanco.Name = "chk_balanco"
        Me.chk_balanco.Properties.Caption = "Balanço"
        Me.chk_balanco.Size = New System.Drawing.Size(156, 19)
        Me.chk_balanco.TabIndex = 48
    End Sub
End Class
