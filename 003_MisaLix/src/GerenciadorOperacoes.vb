''' <summary>
''' A single option, MANUTENCAO, whose implicit underlying value is 0.
''' </summary>
Public Enum GerenciadorOperacoes
    MANUTENCAO
End Enum
