''' <summary>
''' Codes run 0 through 5, so an unset field defaults to SemGeraoDanfe.
''' </summary>
Public Enum tpImp
    SemGeraoDanfe = 0
    DanfeNormalRetrato = 1
    DanfeNormalPaisagem = 2
    DanfeSimplificado = 3
    DanfeNFCe = 4
    DanfeNFCeEmail = 5

End Enum
