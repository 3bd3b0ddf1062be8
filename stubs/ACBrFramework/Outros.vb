' Stands in for the ACBrFramework classes the back office only declares (ACBrCNIEE, ACBrSintegra) and the bank-slip collection type it passes on.
Namespace ACBrFramework.CNIEE
    Public Class ACBrCNIEE
    End Class
End Namespace

Namespace ACBrFramework.Sintegra
    Public Class ACBrSintegra
    End Class
End Namespace

Namespace ACBrLib.Core.Boleto
    Public Enum ACBrTipoCobranca
        cobItau
    End Enum
End Namespace
