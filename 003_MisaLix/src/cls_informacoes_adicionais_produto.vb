''' <summary>
''' Carries a single read-write string property, which stays Nothing until something assigns it.
''' </summary>
Public Class cls_informacoes_adicionais_produto

    Public Property infAdProd As String

End Class
