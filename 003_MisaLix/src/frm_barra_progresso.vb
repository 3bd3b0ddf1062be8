''' <summary>
''' The class body declares no members or logic of its own.
''' </summary>
Public Class frm_barra_progresso

End Class
