Public Class cls_configuracao
    Public Sat As New cls_configuracao_sat
End Class
