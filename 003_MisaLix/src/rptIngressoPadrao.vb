' Declares an empty class and imports the DevExpress reporting namespace.
Imports DevExpress.XtraReports.UI

Public Class rptIngressoPadrao

    
End Class
