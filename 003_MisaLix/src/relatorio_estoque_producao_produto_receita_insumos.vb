''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class relatorio_estoque_producao_produto_receita_insumos

End Class
