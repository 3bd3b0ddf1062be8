Module mdl_formularios
    ''' <summary>
    ''' Each is one shared instance, created on first use of this module.
    ''' </summary>
    Public form_produto As New frm_cadastro_produto_venda
    Public formGestorGw As New frm_gw_controle_sistema
    Public formGestorEcommerce As New frm_gw_controle_ecommerce
End Module
