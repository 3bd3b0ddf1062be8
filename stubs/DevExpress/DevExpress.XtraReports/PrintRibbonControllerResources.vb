' Stand-in for DevExpress (XtraReports library): the print preview ribbon's image resources, which designers put into image collections; each image is a blank placeholder.
Public Class PrintRibbonControllerResources
    Public Shared ReadOnly Property RibbonPrintPreview_ExportPdf As System.Drawing.Image
        Get
            Return New System.Drawing.Bitmap(16, 16)
        End Get
    End Property
End Class
