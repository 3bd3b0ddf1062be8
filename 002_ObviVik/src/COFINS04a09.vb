''' <summary>
''' Holds only the CST and the product position, with no value fields.
''' </summary>
Public Class COFINS04a09
    Public Property CST As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _CST As String, ByVal _PosicaoProduto As Integer)
        CST = _CST
        PosicaoProduto = _PosicaoProduto
    End Sub
End Class
