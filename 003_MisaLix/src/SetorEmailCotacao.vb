''' <summary>
''' Two email options, COTACAO valued 0 and FINALIZACAO valued 1.
''' </summary>
Public Enum SetorEmailCotacao
    COTACAO
    FINALIZACAO
End Enum
