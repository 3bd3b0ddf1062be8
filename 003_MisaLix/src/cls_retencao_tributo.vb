''' <summary>
''' Holds the withheld taxes of an invoice (retTrib). The amount properties are strings and are
''' formatted for MySQL only when saved.
''' </summary>
Public Class cls_retencao_tributo
    Property vRetPIS As String
    Property vRetCOFINS As String
    Property vRetCSLL As String
    Property vBCIRRF As String
    Property vIRRF As String
    Property vBCRetPrev As String
    Property vRetPrev As String
End Class
