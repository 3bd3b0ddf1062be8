''' <summary>
''' An empty MustInherit class: it cannot be created directly, only through classes that inherit
''' from it.
''' </summary>
Public MustInherit Class cls_cadastros_carteiras
End Class
