''' <summary>
''' Two search options, CODIGO valued 0 and CONTA valued 1.
''' </summary>
Public Enum OpcaoProcuraBanco
    CODIGO
    CONTA
End Enum
