''' <summary>
''' Pontes de cls_cadastros para os cadastros de carteira bancária e de produtos.
''' </summary>
Public Class cls_ponte_cadastro_carteira
End Class

Public Class cls_ponte_cadastro_produtos
End Class
