''' <summary>
''' Declares a public class whose body here adds no members.
''' </summary>
Public Class relatorio_exemplo_modelo_etiqueta_vertical

End Class
