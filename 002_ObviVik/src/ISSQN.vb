''' <summary>
''' Holds sixteen string values, from vBC through indIncentivo, plus an integer PosicaoProduto. The
''' constructor takes all seventeen as positional arguments in declaration order and assigns each to
''' its like-named property without conversion, so empty strings or Nothing are kept as passed.
''' Because sixteen of the parameters share the String type, a caller that swaps two of them, for
''' example vDescIncond and vDescCond, still compiles, and the mistake shows up only in the stored
''' values; named arguments at the call site avoid that.
''' </summary>
Public Class ISSQN
    Public Property vBC As String
    Public Property vAliq As String
    Public Property vISSQN As String
    Public Property cMunFG As String
    Public Property cListServ As String
    Public Property vDeducao As String
    Public Property vOutro As String
    Public Property vDescIncond As String
    Public Property vDescCond As String
    Public Property vISSRet As String
    Public Property indISS As String
    Public Property cServico As String
    Public Property cMun As String
    Public Property cPais As String
    Public Property nProcesso As String
    Public Property indIncentivo As String
    Public Property PosicaoProduto As Integer

    'Construtor que permite criar e já incializar as propriedades
    Public Sub New(ByVal _vBC As String, ByVal _vAliq As String, ByVal _vISSQN As String, ByVal _cMunFG As String, ByVal _cListServ As String, _
                   ByVal _vDeducao As String, ByVal _vOutro As String, ByVal _vDescIncond As String, ByVal _vDescCond As String, ByVal _vISSRet As String, _
                   ByVal _indISS As String, ByVal _cServico As String, ByVal _cMun As String, ByVal _cPais As String, ByVal _nProcesso As String, _
                   ByVal _indIncentivo As String, ByVal _PosicaoProduto As Integer)
        vBC = _vBC
        vAliq = _vAliq
        vISSQN = _vISSQN
        cMunFG = _cMunFG
        cListServ = _cListServ
        vDeducao = _vDeducao
        vOutro = _vOutro
        vDescIncond = _vDescIncond
        vDescCond = _vDescCond
        vISSRet = _vISSRet
        indISS = _indISS
        cServico = _cServico
        cMun = _cMun
        cPais = _cPais
        nProcesso = _nProcesso
        indIncentivo = _indIncentivo
        PosicaoProduto = _PosicaoProduto
    End Sub
End Class
