''' <summary>
''' Empty class that declares no members, fields or behaviour.
''' </summary>
Public Class cls_nfe_danfe

End Class
