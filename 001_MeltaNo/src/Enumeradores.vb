Public Enum TipoEmissor
    ECF
    SAT
    NFCE
End Enum

Public Enum SetorImpressao
    PRODUTOS_COM_PRECO
    PRODUTOS_SEM_PRECO
    OPERADORES
    OBSERVACAO
End Enum

Public Enum TipoOperadorTabela
    ACRESCIMO
    DESCONTO
End Enum

Public Enum FatorTabela
    PORCENTAGEM
    VALOR
End Enum

Public Enum ComissaoSetor
    COMISSAO
    REPIQUE
End Enum
