''' <summary>
''' Two registration options, PRODUTOS valued 0 and FORNECEDORES valued 1.
''' </summary>
Public Enum SetorCadastroCotacao
    PRODUTOS
    FORNECEDORES
End Enum
