Public Class cls_utilitarios_arquivo

End Class
