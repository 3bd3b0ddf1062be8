''' <summary>
''' Declares a public class whose body adds no members or behavior.
''' </summary>
Public Class relatorio_ficha_tecnica_insumos

End Class
