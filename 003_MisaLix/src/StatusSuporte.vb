''' <summary>
''' Three status values, PENDENTE through CONCLUIDO, numbered 0 to 2.
''' </summary>
Public Enum StatusSuporte
    PENDENTE
    DESENVOLVIMENTO
    CONCLUIDO
End Enum
