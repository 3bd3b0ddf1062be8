' Stands in for NTwain (TWAIN scanner access): the types the back office's scan form declares; no scanner is reached.
Namespace NTwain
    Public Class TwainSession
    End Class

    Public Class DataSource
    End Class
End Namespace

Namespace NTwain.Data
    Public Class TWIdentity
    End Class
End Namespace
