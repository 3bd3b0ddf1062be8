''' <summary>
''' Two analysis options, PRODUTO valued 0 and FORNECEDOR valued 1.
''' </summary>
Public Enum SetorAnaliseCotacao
    PRODUTO
    FORNECEDOR
End Enum
