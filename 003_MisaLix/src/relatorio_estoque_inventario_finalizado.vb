' Declares an empty class; the DevExpress reporting UI namespace is imported here.
Imports DevExpress.XtraReports.UI

Public Class relatorio_estoque_inventario_finalizado

End Class
