''' <summary>
''' Three setor options with implicit values 0, 1 and 2 in order.
''' </summary>
Public Enum EcommerceOpcaoSetor
    TODOS
    OPERACAO
    FINANCEIRO
End Enum
