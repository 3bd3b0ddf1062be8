''' <summary>
''' Fifteen choices, implicitly valued 0 through 14 in declaration order, so any code that stores or
''' compares the numbers depends on this ordering.
''' </summary>
Public Enum SetorAlteracaoCotacao
    QTD_COTACAO
    OBS_PRODUTO
    VALOR_UNITARIO
    VENCEDOR
    ACRESCIMO
    DESCONTO
    DIAS_ENTREGA_FORNECEDOR
    FORMA_PAGAMENTO_FORNECEDOR
    VALOR_MINIMO_FORNECEDOR
    NOTA_BONIFICADA
    OBSERVACAO_PEDIDO
    QTD_FORNECEDOR_SEPARACAO
    CONTATO_FORNECEDOR
    EMAIL_FORNECEDOR
    TELEFONE_FORNECEDOR
End Enum
