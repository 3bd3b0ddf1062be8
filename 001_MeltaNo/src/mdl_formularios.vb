''' <summary>
''' Holds one shared instance each of four form classes, created when the module is first used and
''' reused by every caller.
''' </summary>
Module mdl_formularios

    Public formDeliveryPedidos As New frm_delivery_pedidos
    Public formDeliveryAreaAtendimento As New frm_delivery_area_atendimento
    Public formBarraProgresso As New frm_progresso
    Public formDeliveryHistorico As New frm_delivery_historico
End Module
