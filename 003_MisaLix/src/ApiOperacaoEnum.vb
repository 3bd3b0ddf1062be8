''' <summary>
''' Three operation choices, implicitly numbered 0 to 2 in declaration order.
''' </summary>
Public Enum ApiOperacaoEnum
    GRAVA_EMPRESA
    EXCLUIR_EMPRESA
    ENVIAR_EMAIL
End Enum
