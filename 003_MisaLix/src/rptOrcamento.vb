' Declares the rptOrcamento class; its body here holds no members.
Imports DevExpress.XtraReports.UI

Public Class rptOrcamento

End Class
