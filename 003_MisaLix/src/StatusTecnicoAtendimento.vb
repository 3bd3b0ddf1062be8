''' <summary>
''' Three status values, LIVRE through AUSENTE, numbered 0 to 2.
''' </summary>
Public Enum StatusTecnicoAtendimento
    LIVRE
    EM_ATENDIMENTO
    AUSENTE
End Enum
