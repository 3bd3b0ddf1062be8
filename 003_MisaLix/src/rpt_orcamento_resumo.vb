''' <summary>
''' Declares an empty public class with no members, fields or behavior of its own.
''' </summary>
Public Class rpt_orcamento_resumo

End Class
