''' <summary>
''' Groups nFat, vOrig, vDesc, vLiq, nDup, dVenc and vDup as strings. The constructor sets only
''' these seven; PosicaoProduto is not among its parameters, so it stays 0, the Integer default,
''' unless assigned afterwards. Nothing is parsed, so dVenc and the amounts stay raw text.
''' </summary>
Public Class DadosCobranca
    Public Property nFat As String
    Public Property vOrig As String
    Public Property vDesc As String
    Public Property vLiq As String
    Public Property nDup As String
    Public Property dVenc As String
    Public Property vDup As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _nFat As String, ByVal _vOrig As String, ByVal _vDesc As String, ByVal _vLiq As String, ByVal _nDup As String, ByVal _dVenc As String, ByVal _vDup As String)
        nFat = _nFat
        vOrig = _vOrig
        vDesc = _vDesc
        vLiq = _vLiq
        nDup = _nDup
        dVenc = _dVenc
        vDup = _vDup
    End Sub
End Class
