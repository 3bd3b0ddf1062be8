''' <summary>
''' Declares a public class that has no members and no behavior.
''' </summary>
Public Class cls_mala_direta

End Class
