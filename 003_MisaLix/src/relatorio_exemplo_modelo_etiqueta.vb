''' <summary>
''' Declares an empty public class with no members or behavior of its own.
''' </summary>
Public Class relatorio_exemplo_modelo_etiqueta

End Class
