Module mdl_formularios
    ''' <summary>
    ''' Each is one shared instance, created on first use of this module.
    ''' </summary>
    Public ConfiguracaoSistema As New cls_configuracao_sistema
    Public form_produto As New frm_cadastro_produto_venda
    Public formGestorGw As New frm_gw_controle_sistema
    Public formGestorEcommerce As New frm_gw_controle_ecommerce
    ' Screens opened from other screens, created on first use.
    Public form_procura_geral As frm_procura_geral_novo
    Public form_selecao_forma_recebimento_pagamento As frm_selecao_formas_recebimento
    Public form_selecao_plano_de_conta As frm_seleciona_plano_conta
    Public form_selecao_banco As frm_selecao_banco
    Public form_financeiro_credito_mensal_transferencia As frm_financeiro_credito_mensal_transferencia
    Public form_financeiro_adiar_cobranca As frm_financeiro_adiar_cobranca
    Public form_sistema_desconto As frm_sistema_programa_desconto
    Public form_suporte_listagem_tecnico As frm_suporte_tecnicos_ativos
    Public form_lembrete As frm_lembrete
    Public form_estoque_setor_estoque_listagem As frm_seleciona_setor_estoque_novo
    Public form_email_cotacao As frm_compras_cotacao_email
End Module
