''' <summary>
''' Has the same fields as COFINS49A99 except CST: vBC, pPIS, qBCProd, vAliqProd and vPIS as strings
''' plus an integer PosicaoProduto. The constructor stores each argument unchanged, and because the
''' five string arguments share one type, callers must keep their order.
''' </summary>
Public Class COFINSST
    Public Property vBC As String
    Public Property pPIS As String
    Public Property qBCProd As String
    Public Property vAliqProd As String
    Public Property vPIS As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _vBC As String, ByVal _pPIS As String, ByVal _qBCProd As String, ByVal _vAliqProd As String, ByVal _vPIS As String, ByVal _PosicaoProduto As Integer)
        vBC = _vBC
        pPIS = _pPIS
        qBCProd = _qBCProd
        vAliqProd = _vAliqProd
        vPIS = _vPIS
        PosicaoProduto = _PosicaoProduto
    End Sub
End Class
