''' <summary>
''' Zero-based pair, so an unset field defaults to Entrada rather than Saida.
''' </summary>
Public Enum tpNF
    Entrada = 0
    Saida = 1
End Enum
