''' <summary>
''' Holds CST, qBCProd, vAliqProd and vPIS as text with an integer PosicaoProduto. The constructor
''' sets every property from its like-named argument without parsing, so a malformed number string
''' is stored as given and only surfaces where it is later read.
''' </summary>
Public Class COFINS03
    Public Property CST As String
    Public Property qBCProd As String
    Public Property vAliqProd As String
    Public Property vPIS As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _CST As String, ByVal _qBCProd As String, ByVal _vAliqProd As String, ByVal _vPIS As String, ByVal _PosicaoProduto As Integer)
        CST = _CST
        qBCProd = _qBCProd
        vAliqProd = _vAliqProd
        vPIS = _vPIS
        PosicaoProduto = _PosicaoProduto
    End Sub
End Class
