''' <summary>
''' Holds two plain string properties, retorno and chave, with no behavior, and both start as
''' Nothing.
''' </summary>
Public Class ApiRetorno
    Public Property retorno As String
    Public Property chave As String
End Class
