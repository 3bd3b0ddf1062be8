''' <summary>
''' Two-value setting with explicit codes 1 and 2; an unset field holds 0, which names no member.
''' </summary>
Public Enum tpAmb
    Producao = 1
    Homologacao = 2
End Enum
