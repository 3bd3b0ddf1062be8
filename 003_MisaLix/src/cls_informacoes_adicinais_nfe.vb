''' <summary>
''' Carries two independent free-text string properties, each Nothing until something assigns it.
''' </summary>
Public Class cls_informacoes_adicinais_nfe

    Public Property infCpl As String
    Public Property infAdFisco As String

End Class
