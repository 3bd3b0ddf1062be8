' Declares an empty public class, with the DevExpress XtraReports UI namespace imported.
Imports DevExpress.XtraReports.UI

Public Class relatorio_gerador_codigo_barras_vertical

End Class
