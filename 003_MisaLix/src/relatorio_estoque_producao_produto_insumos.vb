''' <summary>
''' Declares a public class with no fields, methods or other members.
''' </summary>
Public Class relatorio_estoque_producao_produto_insumos

End Class
