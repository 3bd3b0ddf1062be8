''' <summary>
''' Declares an empty public class with no members, fields or behavior.
''' </summary>
Public Class relatorio_financeiro_conciliacao_caixa

End Class
