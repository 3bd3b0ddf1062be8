''' <summary>
''' Two padding sides, DIREITA valued 0 and ESQUERDA valued 1.
''' </summary>
Public Enum PosicaoZeros
    DIREITA
    ESQUERDA
End Enum
