' Stands in for the maker's GwDllEstoque library: mdllicenca.Idloja (the store the licence opened, filled by whoever
' loads the licence; the licence stand-in never does) and BaixaEstoque, which MisaLix only declares and creates.
Namespace GwDllEstoque

    Public Module mdllicenca
        Public Idloja As String
    End Module

    Public Class BaixaEstoque
    End Class

End Namespace
