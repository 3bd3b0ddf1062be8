''' <summary>
''' Declares the public class frm_progresso, which has no members of its own.
''' </summary>
Public Class frm_progresso

End Class
