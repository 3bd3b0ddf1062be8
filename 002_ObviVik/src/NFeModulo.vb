Public Enum NFeModulo
    NFE = 55
    NFCE = 65
End Enum
