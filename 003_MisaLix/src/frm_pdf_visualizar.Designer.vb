<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pdf_visualizar
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pdfView = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.SuspendLayout()
        Me.pdfView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pdfView.Name = "pdfView"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.pdfView)
        Me.KeyPreview = True
        Me.Name = "frm_pdf_visualizar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualizar PDF"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents pdfView As DevExpress.XtraPdfViewer.PdfViewer
End Class
