''' <summary>
''' Declares a public class that has no members and no behavior.
''' </summary>
Public Class CadastroFinanceiroComissao

End Class
