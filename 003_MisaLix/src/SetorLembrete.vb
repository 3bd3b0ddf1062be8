Public Enum SetorLembrete
    SUPORTE
    FINANCEIRO
    COMPRAS
    ESTOQUE
    TODOS
End Enum
