''' <summary>
''' Holds a flat set of identification values as public read-write string auto-properties, with no
''' constructor, validation or conversion, so dates, codes and numeric values all stay as text
''' exactly as assigned. Every property starts as Nothing and is independent of the others; any
''' format or consistency rules must come from the code that fills or reads them.
''' </summary>
Public Class cls_identificacaoNfe

    Public Property IdChaveNfe As String
    Public Property DataEmissao As String
    Public Property xJust As String
    Public Property dhCont As String
    Public Property verProc As String
    Public Property procEmi As String
    Public Property indPres As String
    Public Property indFinal As String
    Public Property finNFe As String
    Public Property tpAmb As String
    Public Property cDV As String
    Public Property tpEmis As String
    Public Property tpImp As String
    Public Property cMunFG As String
    Public Property idDest As String
    Public Property tpNF As String
    Public Property dhSaiEnt As String
    Public Property dhEmi As String
    Public Property nNF As String
    Public Property serie As String
    Public Property modulo As String
    Public Property indPag As String
    Public Property natOp As String
    Public Property cNF As String
    Public Property cUF As String

End Class
