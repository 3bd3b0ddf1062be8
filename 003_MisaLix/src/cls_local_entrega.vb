''' <summary>
''' Declares an empty class with no members, so its instances hold no data.
''' </summary>
Public Class cls_local_entrega

End Class
