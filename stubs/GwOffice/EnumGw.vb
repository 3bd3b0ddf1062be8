' Stands in for the maker's GwOffice.EnumGw: the profile entries MisaLix checks permissions against.
Namespace GwOffice.EnumGw

    Public Enum DescricaoPerfilEnum
        P081_FINANCEIRO_COMISSAO
        Vinculação_Provedor
        DESCONTO_PROGRAMADO
        CREDITO_MENSAL
    End Enum

End Namespace
