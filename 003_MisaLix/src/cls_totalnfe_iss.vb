''' <summary>
''' Holds the ISSQN totals of an invoice (ISSQNtot). The amount properties are strings and are
''' formatted for MySQL only when saved.
''' </summary>
Public Class cls_totalnfe_iss
    Property vServ As String
    Property vBC As String
    Property vISS As String
    Property vPIS As String
    Property vCOFINS As String
    Property dCompet As String
    Property vDeducao As String
    Property vOutro As String
    Property vDescIncond As String
    Property vISSRet As String
    Property cRegTrib As String
End Class
