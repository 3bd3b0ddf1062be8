''' <summary>
''' Two lookup options for queries, implicitly numbered 0 and 1.
''' </summary>
Public Enum OpcaoConsultaRecebimentoIfoodEnum
    ID
    DESCRICAO_TIPO
End Enum
