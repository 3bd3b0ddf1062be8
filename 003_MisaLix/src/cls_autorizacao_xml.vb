''' <summary>
''' Empty class with no members, so it holds no state or behaviour.
''' </summary>
Public Class cls_autorizacao_xml

End Class
