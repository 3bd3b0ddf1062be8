Public Class cls_arquivos
    Public Function CaminhoRelativoPasta() As String

    End Function
End Class
