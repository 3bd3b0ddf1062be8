''' <summary>
''' Three grouping modes, implicitly numbered 0 to 2 in declaration order.
''' </summary>
Public Enum TipoAgrupamentoGrupoTreinamento
    GRUPO_TREINAMENTO_AGRUPADO_TITULO
    GRUPO_TREINAMENTO_LISTAGEM
    GRUPO_TREINAMENTO_SELECIONADO_PELO_TITULO
End Enum
