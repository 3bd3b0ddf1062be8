''' <summary>
''' The kind of a document referenced by an NF-e (gw_nota_referenciado). The emission screen names the
''' four it offers by their short names, which stand for the same values.
''' </summary>
Public Enum DocumentoReferenciado
    Eletronico_Modelo_NFE = 1
    Eletronico_Modelo_CF_ECF = 2
    Eletronico_Modelo_NFCE = 3
    Modelo_1A = 4
    Eletronico_Produtor_Rural_55_46_4 = 5
    Eletronico_Modelo_SAT = 6
    NFe = Eletronico_Modelo_NFE
    ECF = Eletronico_Modelo_CF_ECF
    NFCe = Eletronico_Modelo_NFCE
    Modelo1A = Modelo_1A
End Enum
