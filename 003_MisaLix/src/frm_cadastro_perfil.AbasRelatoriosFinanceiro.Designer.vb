Partial Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'chk_imprimir_resumo_movimento
        '
        Me.chk_imprimir_resumo_movimento.Properties.Caption = "Permitir Imprimir Resumo do Movimento Pdv"
        Me.chk_imprimir_resumo_movimento.Size = New System.Drawing.Size(254, 19)
        Me.chk_imprimir_resumo_movimento.TabIndex = 62
        '
        'chkAlterarQuantidade
        '
        Me.chkAlterarQuantidade.Location = New System.Drawing.Point(3, 88)
        Me.chkAlterarQuantidade.MenuManager = Me.RibbonControl1
        Me.chkAlterarQuantidade.Name = "chkAlterarQuantidade"
        Me.chkAlterarQuantidade.Properties.Caption = "Alterar Quantidade"
        Me.chkAlterarQuantidade.Size = New System.Drawing.Size(177, 19)
        Me.chkAlterarQuantidade.TabIndex = 61
        '
        'chk_permitir_baixa_servico_menor
        '
        Me.chk_permitir_baixa_servico_menor.Location = New System.Drawing.Point(202, 180)
        Me.chk_permitir_baixa_servico_menor.MenuManager = Me.RibbonControl1
        Me.chk_permitir_baixa_servico_menor.Name = "chk_permitir_baixa_servico_menor"
        Me.chk_permitir_baixa_servico_menor.Properties.Caption = "Permitir baixa com serviço a menor"
        Me.chk_permitir_baixa_servico_menor.Size = New System.Drawing.Size(235, 19)
        Me.chk_permitir_baixa_servico_menor.TabIndex = 60
        '
        'chk_permitir_transferencia_movimento_mesa
        '
        Me.chk_permitir_transferencia_movimento_mesa.Location = New System.Drawing.Point(708, 19)
        Me.chk_permitir_transferencia_movimento_mesa.MenuManager = Me.RibbonControl1
        Me.chk_permitir_transferencia_movimento_mesa.Name = "chk_permitir_transferencia_movimento_mesa"
        Me.chk_permitir_transferencia_movimento_mesa.Properties.Caption = "Permitir transferencia de movimento mesa"
        Me.chk_permitir_transferencia_movimento_mesa.Size = New System.Drawing.Size(235, 19)
        Me.chk_permitir_transferencia_movimento_mesa.TabIndex = 59
        '
        'chk_permitir_bloquear_desbloquear_cartao
        '
        Me.chk_permitir_bloquear_desbloquear_cartao.Location = New System.Drawing.Point(460, 42)
        Me.chk_permitir_bloquear_desbloquear_cartao.MenuManager = Me.RibbonControl1
        Me.chk_permitir_bloquear_desbloquear_cartao.Name = "chk_permitir_bloquear_desbloquear_cartao"
        Me.chk_permitir_bloquear_desbloquear_cartao.Properties.Caption = "Permitir bloquear ou desbloquear cartão"
        Me.chk_permitir_bloquear_desbloquear_cartao.Size = New System.Drawing.Size(235, 19)
        Me.chk_permitir_bloquear_desbloquear_cartao.TabIndex = 58
        '
        'chk_permitir_receber_cortesia
        '
        Me.chk_permitir_receber_cortesia.Location = New System.Drawing.Point(460, 134)
        Me.chk_permitir_receber_cortesia.MenuManager = Me.RibbonControl1
        Me.chk_permitir_receber_cortesia.Name = "chk_permitir_receber_cortesia"
        Me.chk_permitir_receber_cortesia.Properties.Caption = "Permitir receber cortesia"
        Me.chk_permitir_receber_cortesia.Size = New System.Drawing.Size(235, 19)
        Me.chk_permitir_receber_cortesia.TabIndex = 57
        '
        'chk_permitir_alterar_status_portal_ecommerce
        '
        Me.chk_permitir_alterar_status_portal_ecommerce.Location = New System.Drawing.Point(202, 157)
        Me.chk_permitir_alterar_status_portal_ecommerce.MenuManager = Me.RibbonControl1
        Me.chk_permitir_alterar_status_portal_ecommerce.Name = "chk_permitir_alterar_status_portal_ecommerce"
        Me.chk_permitir_alterar_status_portal_ecommerce.Properties.Caption = "Permitir alterar status portal ecommerce"
        Me.chk_permitir_alterar_status_portal_ecommerce.Size = New System.Drawing.Size(258, 19)
        Me.chk_permitir_alterar_status_portal_ecommerce.TabIndex = 56
        '
        'chk_permitir_acesso_somente_controle_eventos
        '
        Me.chk_permitir_acesso_somente_controle_eventos.Location = New System.Drawing.Point(202, 134)
        Me.chk_permitir_acesso_somente_controle_eventos.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_somente_controle_eventos.Name = "chk_permitir_acesso_somente_controle_eventos"
        Me.chk_permitir_acesso_somente_controle_eventos.Properties.Caption = "Permitir acesso somente ao controle de eventos"
        Me.chk_permitir_acesso_somente_controle_eventos.Size = New System.Drawing.Size(252, 19)
        Me.chk_permitir_acesso_somente_controle_eventos.TabIndex = 55
        '
        'chk_calendario_vendas
        '
        Me.chk_calendario_vendas.Location = New System.Drawing.Point(3, 134)
        Me.chk_calendario_vendas.MenuManager = Me.RibbonControl1
        Me.chk_calendario_vendas.Name = "chk_calendario_vendas"
        Me.chk_calendario_vendas.Properties.Caption = "Calendário de vendas"
        Me.chk_calendario_vendas.Size = New System.Drawing.Size(169, 19)
        Me.chk_calendario_vendas.TabIndex = 54
        '
        'chk_permitir_reabertura_mesa_cartao
        '
        Me.chk_permitir_reabertura_mesa_cartao.Location = New System.Drawing.Point(460, 111)
        Me.chk_permitir_reabertura_mesa_cartao.MenuManager = Me.RibbonControl1
        Me.chk_permitir_reabertura_mesa_cartao.Name = "chk_permitir_reabertura_mesa_cartao"
        Me.chk_permitir_reabertura_mesa_cartao.Properties.Caption = "Permitir reabertura de mesa/ cartão"
        Me.chk_permitir_reabertura_mesa_cartao.Size = New System.Drawing.Size(228, 19)
        Me.chk_permitir_reabertura_mesa_cartao.TabIndex = 53
        '
        'chk_pos_wifi_caixa
        '
        Me.chk_pos_wifi_caixa.Location = New System.Drawing.Point(3, 180)
        Me.chk_pos_wifi_caixa.MenuManager = Me.RibbonControl1
        Me.chk_pos_wifi_caixa.Name = "chk_pos_wifi_caixa"
        Me.chk_pos_wifi_caixa.Properties.Caption = "Controle pos wifi caixa"
        Me.chk_pos_wifi_caixa.Size = New System.Drawing.Size(169, 19)
        Me.chk_pos_wifi_caixa.TabIndex = 52
        '
        'chk_mapa_cartoes
        '
        Me.chk_mapa_cartoes.Location = New System.Drawing.Point(202, 88)
        Me.chk_mapa_cartoes.MenuManager = Me.RibbonControl1
        Me.chk_mapa_cartoes.Name = "chk_mapa_cartoes"
        Me.chk_mapa_cartoes.Properties.Caption = "Mapa de cartões"
        Me.chk_mapa_cartoes.Size = New System.Drawing.Size(228, 19)
        Me.chk_mapa_cartoes.TabIndex = 51
        '
        'chk_visualizar_cupons
        '
        Me.chk_visualizar_cupons.Location = New System.Drawing.Point(708, 111)
        Me.chk_visualizar_cupons.MenuManager = Me.RibbonControl1
        Me.chk_visualizar_cupons.Name = "chk_visualizar_cupons"
        Me.chk_visualizar_cupons.Properties.Caption = "Visualizar cupons"
        Me.chk_visualizar_cupons.Size = New System.Drawing.Size(183, 19)
        Me.chk_visualizar_cupons.TabIndex = 50
        '
        'chk_cancelarultimo_cupom_recebido
        '
        Me.chk_cancelarultimo_cupom_recebido.Location = New System.Drawing.Point(3, 157)
        Me.chk_cancelarultimo_cupom_recebido.MenuManager = Me.RibbonControl1
        Me.chk_cancelarultimo_cupom_recebido.Name = "chk_cancelarultimo_cupom_recebido"
        Me.chk_cancelarultimo_cupom_recebido.Properties.Caption = "Cancelar ultimo cupom recebido"
        Me.chk_cancelarultimo_cupom_recebido.Size = New System.Drawing.Size(177, 19)
        Me.chk_cancelarultimo_cupom_recebido.TabIndex = 49
        '
        'chk_incluir_troco
        '
        Me.chk_incluir_troco.Location = New System.Drawing.Point(202, 65)
        Me.chk_incluir_troco.MenuManager = Me.RibbonControl1
        Me.chk_incluir_troco.Name = "chk_incluir_troco"
        Me.chk_incluir_troco.Properties.Caption = "Incluir troco"
        Me.chk_incluir_troco.Size = New System.Drawing.Size(221, 19)
        Me.chk_incluir_troco.TabIndex = 48
        '
        'chk_permitir_acesso_area_administrativa_tef
        '
        Me.chk_permitir_acesso_area_administrativa_tef.Location = New System.Drawing.Point(202, 111)
        Me.chk_permitir_acesso_area_administrativa_tef.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_area_administrativa_tef.Name = "chk_permitir_acesso_area_administrativa_tef"
        Me.chk_permitir_acesso_area_administrativa_tef.Properties.Caption = "Permitir acesso a arêa administrativa tef"
        Me.chk_permitir_acesso_area_administrativa_tef.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_acesso_area_administrativa_tef.TabIndex = 47
        '
        'chk_permitir_tranferencia_comanda
        '
        Me.chk_permitir_tranferencia_comanda.Location = New System.Drawing.Point(460, 157)
        Me.chk_permitir_tranferencia_comanda.MenuManager = Me.RibbonControl1
        Me.chk_permitir_tranferencia_comanda.Name = "chk_permitir_tranferencia_comanda"
        Me.chk_permitir_tranferencia_comanda.Properties.Caption = "Permitir transferencia comanda"
        Me.chk_permitir_tranferencia_comanda.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_tranferencia_comanda.TabIndex = 46
        '
        'chk_permitir_cancelamento_comanda
        '
        Me.chk_permitir_cancelamento_comanda.Location = New System.Drawing.Point(460, 65)
        Me.chk_permitir_cancelamento_comanda.MenuManager = Me.RibbonControl1
        Me.chk_permitir_cancelamento_comanda.Name = "chk_permitir_cancelamento_comanda"
        Me.chk_permitir_cancelamento_comanda.Properties.Caption = "Permitir cancelamento de comanda"
        Me.chk_permitir_cancelamento_comanda.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_cancelamento_comanda.TabIndex = 45
        '
        'chk_reimprimir_fechamento_caixa
        '
        Me.chk_reimprimir_fechamento_caixa.Location = New System.Drawing.Point(708, 65)
        Me.chk_reimprimir_fechamento_caixa.MenuManager = Me.RibbonControl1
        Me.chk_reimprimir_fechamento_caixa.Name = "chk_reimprimir_fechamento_caixa"
        Me.chk_reimprimir_fechamento_caixa.Properties.Caption = "Reimprimir fechamento de caixa"
        Me.chk_reimprimir_fechamento_caixa.Size = New System.Drawing.Size(221, 19)
        Me.chk_reimprimir_fechamento_caixa.TabIndex = 44
        '
        'chk_permitir_fechamento_servico
        '
        Me.chk_permitir_fechamento_servico.Location = New System.Drawing.Point(460, 88)
        Me.chk_permitir_fechamento_servico.MenuManager = Me.RibbonControl1
        Me.chk_permitir_fechamento_servico.Name = "chk_permitir_fechamento_servico"
        Me.chk_permitir_fechamento_servico.Properties.Caption = "Permitir fechamento sem serviço"
        Me.chk_permitir_fechamento_servico.Size = New System.Drawing.Size(221, 19)
        Me.chk_permitir_fechamento_servico.TabIndex = 43
        '
        'chk_excluir_produto
        '
        Me.chk_excluir_produto.Location = New System.Drawing.Point(202, 19)
        Me.chk_excluir_produto.MenuManager = Me.RibbonControl1
        Me.chk_excluir_produto.Name = "chk_excluir_produto"
        Me.chk_excluir_produto.Properties.Caption = "Excluir produto"
        Me.chk_excluir_produto.Size = New System.Drawing.Size(221, 19)
        Me.chk_excluir_produto.TabIndex = 42
        '
        'chk_realizar_retirada_pagamento
        '
        Me.chk_realizar_retirada_pagamento.Location = New System.Drawing.Point(708, 42)
        Me.chk_realizar_retirada_pagamento.MenuManager = Me.RibbonControl1
        Me.chk_realizar_retirada_pagamento.Name = "chk_realizar_retirada_pagamento"
        Me.chk_realizar_retirada_pagamento.Properties.Caption = "Realizar retirada/pagamento"
        Me.chk_realizar_retirada_pagamento.Size = New System.Drawing.Size(221, 19)
        Me.chk_realizar_retirada_pagamento.TabIndex = 41
        '
        'chk_acesso_central_delivery
        '
        Me.chk_acesso_central_delivery.Location = New System.Drawing.Point(3, 65)
        Me.chk_acesso_central_delivery.MenuManager = Me.RibbonControl1
        Me.chk_acesso_central_delivery.Name = "chk_acesso_central_delivery"
        Me.chk_acesso_central_delivery.Properties.Caption = "Acesso a central de delivery"
        Me.chk_acesso_central_delivery.Size = New System.Drawing.Size(161, 19)
        Me.chk_acesso_central_delivery.TabIndex = 40
        '
        'chk_visualizar_comissao
        '
        Me.chk_visualizar_comissao.Location = New System.Drawing.Point(460, 180)
        Me.chk_visualizar_comissao.MenuManager = Me.RibbonControl1
        Me.chk_visualizar_comissao.Name = "chk_visualizar_comissao"
        Me.chk_visualizar_comissao.Properties.Caption = "Visualizar Comissão"
        Me.chk_visualizar_comissao.Size = New System.Drawing.Size(161, 19)
        Me.chk_visualizar_comissao.TabIndex = 39
        '
        'chk_visualizar_movimento
        '
        Me.chk_visualizar_movimento.Location = New System.Drawing.Point(460, 19)
        Me.chk_visualizar_movimento.MenuManager = Me.RibbonControl1
        Me.chk_visualizar_movimento.Name = "chk_visualizar_movimento"
        Me.chk_visualizar_movimento.Properties.Caption = "Visualizar movimento"
        Me.chk_visualizar_movimento.Size = New System.Drawing.Size(161, 19)
        Me.chk_visualizar_movimento.TabIndex = 38
        '
        'chk_transferencia_mesa
        '
        Me.chk_transferencia_mesa.Location = New System.Drawing.Point(708, 88)
        Me.chk_transferencia_mesa.MenuManager = Me.RibbonControl1
        Me.chk_transferencia_mesa.Name = "chk_transferencia_mesa"
        Me.chk_transferencia_mesa.Properties.Caption = "Transferência de mesa"
        Me.chk_transferencia_mesa.Size = New System.Drawing.Size(161, 19)
        Me.chk_transferencia_mesa.TabIndex = 37
        '
        'chk_aplicar_desconto
        '
        Me.chk_aplicar_desconto.Location = New System.Drawing.Point(3, 111)
        Me.chk_aplicar_desconto.MenuManager = Me.RibbonControl1
        Me.chk_aplicar_desconto.Name = "chk_aplicar_desconto"
        Me.chk_aplicar_desconto.Properties.Caption = "Aplicar desconto"
        Me.chk_aplicar_desconto.Size = New System.Drawing.Size(161, 19)
        Me.chk_aplicar_desconto.TabIndex = 36
        '
        'chk_fechamento_caixa
        '
        Me.chk_fechamento_caixa.Location = New System.Drawing.Point(202, 42)
        Me.chk_fechamento_caixa.MenuManager = Me.RibbonControl1
        Me.chk_fechamento_caixa.Name = "chk_fechamento_caixa"
        Me.chk_fechamento_caixa.Properties.Caption = "Fechamento de caixa"
        Me.chk_fechamento_caixa.Size = New System.Drawing.Size(161, 19)
        Me.chk_fechamento_caixa.TabIndex = 35
        '
        'chk_abertura_caixa
        '
        Me.chk_abertura_caixa.Location = New System.Drawing.Point(3, 19)
        Me.chk_abertura_caixa.MenuManager = Me.RibbonControl1
        Me.chk_abertura_caixa.Name = "chk_abertura_caixa"
        Me.chk_abertura_caixa.Properties.Caption = "Abertura de caixa"
        Me.chk_abertura_caixa.Size = New System.Drawing.Size(161, 19)
        Me.chk_abertura_caixa.TabIndex = 34
        '
        'chk_acesso_caixa_delivery
        '
        Me.chk_acesso_caixa_delivery.Location = New System.Drawing.Point(3, 42)
        Me.chk_acesso_caixa_delivery.MenuManager = Me.RibbonControl1
        Me.chk_acesso_caixa_delivery.Name = "chk_acesso_caixa_delivery"
        Me.chk_acesso_caixa_delivery.Properties.Caption = "Acesso ao caixa delivery"
        Me.chk_acesso_caixa_delivery.Size = New System.Drawing.Size(161, 19)
        Me.chk_acesso_caixa_delivery.TabIndex = 33
        '
        'Aba_Relatorio_Vendas
        '
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_Produto_Nao_Vendido)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_resumo_movimento)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_relatorio_cortesia)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_couvert_medio)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_vendas_compras)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_troco_extra)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_produtos_cancelados)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_descontos_realizados)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_recebimentos)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_pegamentos_retiradas)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_reabertura_mesa)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_produtos_transferidos)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_mesas_fechadas)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_controle_pendura)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_servico_taxas)
        Me.Aba_Relatorio_Vendas.Controls.Add(Me.chk_vendas_produto)
        Me.Aba_Relatorio_Vendas.Name = "Aba_Relatorio_Vendas"
        Me.Aba_Relatorio_Vendas.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Relatorio_Vendas.TabPageWidth = 10
        Me.Aba_Relatorio_Vendas.Text = "Relatório de Vendas"
        '
        'chk_Produto_Nao_Vendido
        '
        Me.chk_Produto_Nao_Vendido.Location = New System.Drawing.Point(3, 169)
        Me.chk_Produto_Nao_Vendido.MenuManager = Me.RibbonControl1
        Me.chk_Produto_Nao_Vendido.Name = "chk_Produto_Nao_Vendido"
        Me.chk_Produto_Nao_Vendido.Properties.Caption = "Produtos Não Vendidos"
        Me.chk_Produto_Nao_Vendido.Size = New System.Drawing.Size(163, 19)
        Me.chk_Produto_Nao_Vendido.TabIndex = 56
        '
        'chk_resumo_movimento
        '
        Me.chk_resumo_movimento.Location = New System.Drawing.Point(172, 119)
        Me.chk_resumo_movimento.MenuManager = Me.RibbonControl1
        Me.chk_resumo_movimento.Name = "chk_resumo_movimento"
        Me.chk_resumo_movimento.Properties.Caption = "Resumo de movimento"
        Me.chk_resumo_movimento.Size = New System.Drawing.Size(159, 19)
        Me.chk_resumo_movimento.TabIndex = 55
        '
        'chk_relatorio_cortesia
        '
        Me.chk_relatorio_cortesia.Location = New System.Drawing.Point(172, 94)
        Me.chk_relatorio_cortesia.MenuManager = Me.RibbonControl1
        Me.chk_relatorio_cortesia.Name = "chk_relatorio_cortesia"
        Me.chk_relatorio_cortesia.Properties.Caption = "Relatório de cortesia"
        Me.chk_relatorio_cortesia.Size = New System.Drawing.Size(159, 19)
        Me.chk_relatorio_cortesia.TabIndex = 54
        '
        'chk_couvert_medio
        '
        Me.chk_couvert_medio.Location = New System.Drawing.Point(3, 44)
        Me.chk_couvert_medio.MenuManager = Me.RibbonControl1
        Me.chk_couvert_medio.Name = "chk_couvert_medio"
        Me.chk_couvert_medio.Properties.Caption = "Couvert Médio"
        Me.chk_couvert_medio.Size = New System.Drawing.Size(163, 19)
        Me.chk_couvert_medio.TabIndex = 53
        '
        'chk_vendas_compras
        '
        Me.chk_vendas_compras.Location = New System.Drawing.Point(337, 44)
        Me.chk_vendas_compras.MenuManager = Me.RibbonControl1
        Me.chk_vendas_compras.Name = "chk_vendas_compras"
        Me.chk_vendas_compras.Properties.Caption = "Vendas x Compras"
        Me.chk_vendas_compras.Size = New System.Drawing.Size(138, 19)
        Me.chk_vendas_compras.TabIndex = 52
        '
        'chk_troco_extra
        '
        Me.chk_troco_extra.Location = New System.Drawing.Point(172, 169)
        Me.chk_troco_extra.MenuManager = Me.RibbonControl1
        Me.chk_troco_extra.Name = "chk_troco_extra"
        Me.chk_troco_extra.Properties.Caption = "Troco Extra"
        Me.chk_troco_extra.Size = New System.Drawing.Size(159, 19)
        Me.chk_troco_extra.TabIndex = 51
        '
        'chk_produtos_cancelados
        '
        Me.chk_produtos_cancelados.Location = New System.Drawing.Point(3, 144)
        Me.chk_produtos_cancelados.MenuManager = Me.RibbonControl1
        Me.chk_produtos_cancelados.Name = "chk_produtos_cancelados"
        Me.chk_produtos_cancelados.Properties.Caption = "Produtos Cancelados"
        Me.chk_produtos_cancelados.Size = New System.Drawing.Size(163, 19)
        Me.chk_produtos_cancelados.TabIndex = 50
        '
        'chk_descontos_realizados
        '
        Me.chk_descontos_realizados.Location = New System.Drawing.Point(3, 69)
        Me.chk_descontos_realizados.MenuManager = Me.RibbonControl1
        Me.chk_descontos_realizados.Name = "chk_descontos_realizados"
        Me.chk_descontos_realizados.Properties.Caption = "Descontos Realizados"
        Me.chk_descontos_realizados.Size = New System.Drawing.Size(163, 19)
        Me.chk_descontos_realizados.TabIndex = 49
        '
        'chk_recebimentos
        '
        Me.chk_recebimentos.Location = New System.Drawing.Point(172, 69)
        Me.chk_recebimentos.MenuManager = Me.RibbonControl1
        Me.chk_recebimentos.Name = "chk_recebimentos"
        Me.chk_recebimentos.Properties.Caption = "Recebimentos"
        Me.chk_recebimentos.Size = New System.Drawing.Size(159, 19)
        Me.chk_recebimentos.TabIndex = 48
        '
        'chk_pegamentos_retiradas
        '
        Me.chk_pegamentos_retiradas.Location = New System.Drawing.Point(3, 119)
        Me.chk_pegamentos_retiradas.MenuManager = Me.RibbonControl1
        Me.chk_pegamentos_retiradas.Name = "chk_pegamentos_retiradas"
        Me.chk_pegamentos_retiradas.Properties.Caption = "Pagamentos e retiradas"
        Me.chk_pegamentos_retiradas.Size = New System.Drawing.Size(163, 19)
        Me.chk_pegamentos_retiradas.TabIndex = 47
        '
        'chk_reabertura_mesa
        '
        Me.chk_reabertura_mesa.Location = New System.Drawing.Point(172, 44)
        Me.chk_reabertura_mesa.MenuManager = Me.RibbonControl1
        Me.chk_reabertura_mesa.Name = "chk_reabertura_mesa"
        Me.chk_reabertura_mesa.Properties.Caption = "Reabertura de Mesa"
        Me.chk_reabertura_mesa.Size = New System.Drawing.Size(159, 19)
        Me.chk_reabertura_mesa.TabIndex = 46
        '
        'chk_produtos_transferidos
        '
        Me.chk_produtos_transferidos.Location = New System.Drawing.Point(172, 19)
        Me.chk_produtos_transferidos.MenuManager = Me.RibbonControl1
        Me.chk_produtos_transferidos.Name = "chk_produtos_transferidos"
        Me.chk_produtos_transferidos.Properties.Caption = "Produtos Transferidos"
        Me.chk_produtos_transferidos.Size = New System.Drawing.Size(159, 19)
        Me.chk_produtos_transferidos.TabIndex = 45
        '
        'chk_mesas_fechadas
        '
        Me.chk_mesas_fechadas.Location = New System.Drawing.Point(3, 94)
        Me.chk_mesas_fechadas.MenuManager = Me.RibbonControl1
        Me.chk_mesas_fechadas.Name = "chk_mesas_fechadas"
        Me.chk_mesas_fechadas.Properties.Caption = "Mesas Fechadas"
        Me.chk_mesas_fechadas.Size = New System.Drawing.Size(163, 19)
        Me.chk_mesas_fechadas.TabIndex = 44
        '
        'chk_controle_pendura
        '
        Me.chk_controle_pendura.Location = New System.Drawing.Point(3, 19)
        Me.chk_controle_pendura.MenuManager = Me.RibbonControl1
        Me.chk_controle_pendura.Name = "chk_controle_pendura"
        Me.chk_controle_pendura.Properties.Caption = "Controle de Pendura"
        Me.chk_controle_pendura.Size = New System.Drawing.Size(163, 19)
        Me.chk_controle_pendura.TabIndex = 43
        '
        'chk_servico_taxas
        '
        Me.chk_servico_taxas.Location = New System.Drawing.Point(172, 144)
        Me.chk_servico_taxas.MenuManager = Me.RibbonControl1
        Me.chk_servico_taxas.Name = "chk_servico_taxas"
        Me.chk_servico_taxas.Properties.Caption = "Serviços e Taxas"
        Me.chk_servico_taxas.Size = New System.Drawing.Size(159, 19)
        Me.chk_servico_taxas.TabIndex = 42
        '
        'chk_vendas_produto
        '
        Me.chk_vendas_produto.Location = New System.Drawing.Point(337, 19)
        Me.chk_vendas_produto.MenuManager = Me.RibbonControl1
        Me.chk_vendas_produto.Name = "chk_vendas_produto"
        Me.chk_vendas_produto.Properties.Caption = "Vendas de Produto"
        Me.chk_vendas_produto.Size = New System.Drawing.Size(138, 19)
        Me.chk_vendas_produto.TabIndex = 41
        '
        'Aba_Relatorio_Cadastro
        '
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_produtos_venda)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_cliente)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_formar_recebimento)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_entregador)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_operadores)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_grupo_sub)
        Me.Aba_Relatorio_Cadastro.Controls.Add(Me.chk_cadastro_observacao)
        Me.Aba_Relatorio_Cadastro.Name = "Aba_Relatorio_Cadastro"
        Me.Aba_Relatorio_Cadastro.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Relatorio_Cadastro.TabPageWidth = 10
        Me.Aba_Relatorio_Cadastro.Text = "Relatório de Cadastro"
        '
        'chk_cadastro_produtos_venda
        '
        Me.chk_cadastro_produtos_venda.Location = New System.Drawing.Point(3, 169)
        Me.chk_cadastro_produtos_venda.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_produtos_venda.Name = "chk_cadastro_produtos_venda"
        Me.chk_cadastro_produtos_venda.Properties.Caption = "Cadastro Produtos de Venda"
        Me.chk_cadastro_produtos_venda.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_produtos_venda.TabIndex = 47
        '
        'chk_cadastro_cliente
        '
        Me.chk_cadastro_cliente.Location = New System.Drawing.Point(3, 19)
        Me.chk_cadastro_cliente.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_cliente.Name = "chk_cadastro_cliente"
        Me.chk_cadastro_cliente.Properties.Caption = "Cadastro de Clientes"
        Me.chk_cadastro_cliente.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_cliente.TabIndex = 46
        '
        'chk_cadastro_formar_recebimento
        '
        Me.chk_cadastro_formar_recebimento.Location = New System.Drawing.Point(3, 119)
        Me.chk_cadastro_formar_recebimento.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_formar_recebimento.Name = "chk_cadastro_formar_recebimento"
        Me.chk_cadastro_formar_recebimento.Properties.Caption = "Cadastro Forma de Recebimento"
        Me.chk_cadastro_formar_recebimento.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_formar_recebimento.TabIndex = 45
        '
        'chk_cadastro_entregador
        '
        Me.chk_cadastro_entregador.Location = New System.Drawing.Point(3, 44)
        Me.chk_cadastro_entregador.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_entregador.Name = "chk_cadastro_entregador"
        Me.chk_cadastro_entregador.Properties.Caption = "Cadastro de Entregadores"
        Me.chk_cadastro_entregador.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_entregador.TabIndex = 44
        '
        'chk_cadastro_operadores
        '
        Me.chk_cadastro_operadores.Location = New System.Drawing.Point(3, 94)
        Me.chk_cadastro_operadores.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_operadores.Name = "chk_cadastro_operadores"
        Me.chk_cadastro_operadores.Properties.Caption = "Cadastro de Operadores"
        Me.chk_cadastro_operadores.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_operadores.TabIndex = 43
        '
        'chk_cadastro_grupo_sub
        '
        Me.chk_cadastro_grupo_sub.Location = New System.Drawing.Point(3, 144)
        Me.chk_cadastro_grupo_sub.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_grupo_sub.Name = "chk_cadastro_grupo_sub"
        Me.chk_cadastro_grupo_sub.Properties.Caption = "Cadastro Grupo e SubGrupo"
        Me.chk_cadastro_grupo_sub.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_grupo_sub.TabIndex = 42
        '
        'chk_cadastro_observacao
        '
        Me.chk_cadastro_observacao.Location = New System.Drawing.Point(3, 69)
        Me.chk_cadastro_observacao.MenuManager = Me.RibbonControl1
        Me.chk_cadastro_observacao.Name = "chk_cadastro_observacao"
        Me.chk_cadastro_observacao.Properties.Caption = "Cadastro de Observações"
        Me.chk_cadastro_observacao.Size = New System.Drawing.Size(185, 19)
        Me.chk_cadastro_observacao.TabIndex = 41
        '
        'Aba_Financeiro
        '
        Me.Aba_Financeiro.Controls.Add(Me.chk_Feriados)
        Me.Aba_Financeiro.Controls.Add(Me.chk_Carteira_Bancaria)
        Me.Aba_Financeiro.Controls.Add(Me.chk_gerente_virtual)
        Me.Aba_Financeiro.Controls.Add(Me.chk_financeiro_markup)
        Me.Aba_Financeiro.Controls.Add(Me.chk_ponto_equilibrio)
        Me.Aba_Financeiro.Controls.Add(Me.chk_configuracao_dre)
        Me.Aba_Financeiro.Controls.Add(Me.chk_gestor_markup)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_gravacao_comissoes)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_visualizar_vendedores)
        Me.Aba_Financeiro.Controls.Add(Me.chk_gestor_comissao)
        Me.Aba_Financeiro.Controls.Add(Me.chk_gestor_venda)
        Me.Aba_Financeiro.Controls.Add(Me.chk_acesso_livro_caixa)
        Me.Aba_Financeiro.Controls.Add(Me.chk_acesso_lixeira_sistema)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_acesso_controle_aporte_emprestimo)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_efetuar_conciliacao_caixas)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_realizar_antecipacao_recebiveis)
        Me.Aba_Financeiro.Controls.Add(Me.chk_acesso_fluxo_caixa)
        Me.Aba_Financeiro.Controls.Add(Me.chk_acesso_provisionamento_conta)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_excluir_conta)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_compensar_conta)
        Me.Aba_Financeiro.Controls.Add(Me.chk_permitir_lancamento_credito_debito)
        Me.Aba_Financeiro.MaxTabPageWidth = 90
        Me.Aba_Financeiro.Name = "Aba_Financeiro"
        Me.Aba_Financeiro.Size = New System.Drawing.Size(974, 207)
        Me.Aba_Financeiro.TabPageWidth = 10
        Me.Aba_Financeiro.Text = "Financeiro"
        '
        'chk_Feriados
        '
        Me.chk_Feriados.Location = New System.Drawing.Point(3, 169)
        Me.chk_Feriados.MenuManager = Me.RibbonControl1
        Me.chk_Feriados.Name = "chk_Feriados"
        Me.chk_Feriados.Properties.Caption = "Feriados"
        Me.chk_Feriados.Size = New System.Drawing.Size(165, 19)
        Me.chk_Feriados.TabIndex = 63
        '
        'chk_Carteira_Bancaria
        '
        Me.chk_Carteira_Bancaria.Location = New System.Drawing.Point(3, 119)
        Me.chk_Carteira_Bancaria.Name = "chk_Carteira_Bancaria"
        Me.chk_Carteira_Bancaria.Properties.Caption = "Carteira Bancária"
        Me.chk_Carteira_Bancaria.Size = New System.Drawing.Size(221, 19)
        Me.chk_Carteira_Bancaria.TabIndex = 62
        '
        'chk_gerente_virtual
        '
        Me.chk_gerente_virtual.Location = New System.Drawing.Point(261, 94)
        Me.chk_gerente_virtual.MenuManager = Me.RibbonControl1
        Me.chk_gerente_virtual.Name = "chk_gerente_virtual"
        Me.chk_gerente_virtual.Properties.Caption = "Gerente Virtual"
        Me.chk_gerente_virtual.Size = New System.Drawing.Size(221, 19)
        Me.chk_gerente_virtual.TabIndex = 61
        '
        'chk_financeiro_markup
        '
        Me.chk_financeiro_markup.Location = New System.Drawing.Point(261, 119)
        Me.chk_financeiro_markup.MenuManager = Me.RibbonControl1
        Me.chk_financeiro_markup.Name = "chk_financeiro_markup"
        Me.chk_financeiro_markup.Properties.Caption = "Markup"
        Me.chk_financeiro_markup.Size = New System.Drawing.Size(221, 19)
        Me.chk_financeiro_markup.TabIndex = 60
        '
        'chk_ponto_equilibrio
        '
        Me.chk_ponto_equilibrio.Location = New System.Drawing.Point(551, 19)
        Me.chk_ponto_equilibrio.MenuManager = Me.RibbonControl1
        Me.chk_ponto_equilibrio.Name = "chk_ponto_equilibrio"
        Me.chk_ponto_equilibrio.Properties.Caption = "Ponto de Equilíbrio"
        Me.chk_ponto_equilibrio.Size = New System.Drawing.Size(221, 19)
        Me.chk_ponto_equilibrio.TabIndex = 59
        '
        'chk_configuracao_dre
        '
        Me.chk_configuracao_dre.Location = New System.Drawing.Point(3, 144)
        Me.chk_configuracao_dre.MenuManager = Me.RibbonControl1
        Me.chk_configuracao_dre.Name = "chk_configuracao_dre"
        Me.chk_configuracao_dre.Properties.Caption = "Configuração DRE"
        Me.chk_configuracao_dre.Size = New System.Drawing.Size(221, 19)
        Me.chk_configuracao_dre.TabIndex = 58
        '
        'chk_gestor_markup
        '
        Me.chk_gestor_markup.Location = New System.Drawing.Point(261, 69)
        Me.chk_gestor_markup.MenuManager = Me.RibbonControl1
        Me.chk_gestor_markup.Name = "chk_gestor_markup"
        Me.chk_gestor_markup.Properties.Caption = "Gestor Markup"
        Me.chk_gestor_markup.Size = New System.Drawing.Size(221, 19)
        Me.chk_gestor_markup.TabIndex = 57
        '
        'chk_permitir_gravacao_comissoes
        '
        Me.chk_permitir_gravacao_comissoes.Location = New System.Drawing.Point(551, 94)
        Me.chk_permitir_gravacao_comissoes.MenuManager = Me.RibbonControl1
        Me.chk_permitir_gravacao_comissoes.Name = "chk_permitir_gravacao_comissoes"
        Me.chk_permitir_gravacao_comissoes.Properties.Caption = "Permitir Geração das Comissões"
        Me.chk_permitir_gravacao_comissoes.Size = New System.Drawing.Size(280, 19)
        Me.chk_permitir_gravacao_comissoes.TabIndex = 55
        '
        'chk_permitir_visualizar_vendedores
        '
        Me.chk_permitir_visualizar_vendedores.Location = New System.Drawing.Point(551, 169)
        Me.chk_permitir_visualizar_vendedores.MenuManager = Me.RibbonControl1
        Me.chk_permitir_visualizar_vendedores.Name = "chk_permitir_visualizar_vendedores"
        Me.chk_permitir_visualizar_vendedores.Properties.Caption = "Permitir visualizar todos os Vendedores"
        Me.chk_permitir_visualizar_vendedores.Size = New System.Drawing.Size(280, 19)
        Me.chk_permitir_visualizar_vendedores.TabIndex = 54
        '
        'chk_gestor_comissao
        '
        Me.chk_gestor_comissao.Location = New System.Drawing.Point(261, 19)
        Me.chk_gestor_comissao.MenuManager = Me.RibbonControl1
        Me.chk_gestor_comissao.Name = "chk_gestor_comissao"
        Me.chk_gestor_comissao.Properties.Caption = "Gestor de comissões"
        Me.chk_gestor_comissao.Size = New System.Drawing.Size(228, 19)
        Me.chk_gestor_comissao.TabIndex = 53
        '
        'chk_gestor_venda
        '
        Me.chk_gestor_venda.Location = New System.Drawing.Point(261, 44)
        Me.chk_gestor_venda.MenuManager = Me.RibbonControl1
        Me.chk_gestor_venda.Name = "chk_gestor_venda"
        Me.chk_gestor_venda.Properties.Caption = "Faturamento"
        Me.chk_gestor_venda.Size = New System.Drawing.Size(228, 19)
        Me.chk_gestor_venda.TabIndex = 52
        '
        'chk_acesso_livro_caixa
        '
        Me.chk_acesso_livro_caixa.Location = New System.Drawing.Point(3, 94)
        Me.chk_acesso_livro_caixa.MenuManager = Me.RibbonControl1
        Me.chk_acesso_livro_caixa.Name = "chk_acesso_livro_caixa"
        Me.chk_acesso_livro_caixa.Properties.Caption = "Acesso ao livro caixa"
        Me.chk_acesso_livro_caixa.Size = New System.Drawing.Size(228, 19)
        Me.chk_acesso_livro_caixa.TabIndex = 51
        '
        'chk_acesso_lixeira_sistema
        '
        Me.chk_acesso_lixeira_sistema.Location = New System.Drawing.Point(3, 19)
        Me.chk_acesso_lixeira_sistema.MenuManager = Me.RibbonControl1
        Me.chk_acesso_lixeira_sistema.Name = "chk_acesso_lixeira_sistema"
        Me.chk_acesso_lixeira_sistema.Properties.Caption = "Acesso a lixeira do sistema"
        Me.chk_acesso_lixeira_sistema.Size = New System.Drawing.Size(228, 19)
        Me.chk_acesso_lixeira_sistema.TabIndex = 50
        '
        'chk_permitir_acesso_controle_aporte_emprestimo
        '
        Me.chk_permitir_acesso_controle_aporte_emprestimo.Location = New System.Drawing.Point(261, 144)
        Me.chk_permitir_acesso_controle_aporte_emprestimo.MenuManager = Me.RibbonControl1
        Me.chk_permitir_acesso_controle_aporte_emprestimo.Name = "chk_permitir_acesso_controle_aporte_emprestimo"
        Me.chk_permitir_acesso_controle_aporte_emprestimo.Properties.Caption = "Permite acesso ao controle de aporte/Empréstimo"
        Me.chk_permitir_acesso_controle_aporte_emprestimo.Size = New System.Drawing.Size(267, 19)
        Me.chk_permitir_acesso_controle_aporte_emprestimo.TabIndex = 49
        '
        'chk_permitir_efetuar_conciliacao_caixas
        '
        Me.chk_permitir_efetuar_conciliacao_caixas.Location = New System.Drawing.Point(551, 44)
        Me.chk_permitir_efetuar_conciliacao_caixas.MenuManager = Me.RibbonControl1
        Me.chk_permitir_efetuar_conciliacao_caixas.Name = "chk_permitir_efetuar_conciliacao_caixas"
        Me.chk_permitir_efetuar_conciliacao_caixas.Properties.Caption = "Permiti efetuar conciliação de caixas"
    End Sub

End Class
