''' <summary>
''' Two kinds, VINCULADA valued 0 and AVULSA valued 1.
''' </summary>
Public Enum SuporteTipoOs
    VINCULADA
    AVULSA
End Enum
