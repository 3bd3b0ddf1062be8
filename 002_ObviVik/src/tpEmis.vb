''' <summary>
''' Emission modes use codes 1 through 7, then jump to 9, so 8 matches no member.
''' </summary>
Public Enum tpEmis
    EmissaoNormal = 1
    ContingenciaFSIA = 2
    ContingenciaSCAN = 3
    ContingenciaDPEC = 4
    ContingenciaFSDA = 5
    ContingenciaSVCAN = 6
    ContingenciaSVCRS = 7
    Contingenciaoffline = 9
End Enum

''' <summary>
''' Codes start at 0, so an unset field reads as AplicativoContribuinte.
''' </summary>
Public Enum procEmi
    AplicativoContribuinte = 0
    AvulsoPeloFisco = 1
    SiteDoFisco = 2
    ComAplicativoFisco = 3
End Enum
