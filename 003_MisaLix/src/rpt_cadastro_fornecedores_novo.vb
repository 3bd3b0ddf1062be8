' Declares an empty class with the DevExpress XtraReports UI namespace imported.
Imports DevExpress.XtraReports.UI

Public Class rpt_cadastro_fornecedores_novo

End Class
