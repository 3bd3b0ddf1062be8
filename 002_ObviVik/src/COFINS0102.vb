''' <summary>
''' Stores CST, vBC, pPIS and vPIS as strings plus an integer PosicaoProduto. The constructor sets
''' each property from its like-named argument unchanged, so any formatting or checking is left to
''' the caller.
''' </summary>
Public Class COFINS0102
    Public Property CST As String
    Public Property vBC As String
    Public Property pPIS As String
    Public Property vPIS As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _CST As String, ByVal _vBC As String, ByVal _pPIS As String, ByVal _vPIS As String, ByVal _PosicaoProduto As Integer)
        CST = _CST
        vBC = _vBC
        pPIS = _pPIS
        vPIS = _vPIS
        PosicaoProduto = _PosicaoProduto
    End Sub
End Class
