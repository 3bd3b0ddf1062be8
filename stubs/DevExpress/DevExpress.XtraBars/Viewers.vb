' Stand-in for DevExpress (XtraBars Alerter and XtraPdfViewer libraries): AlertControl pop-ups and a PDF viewer that names the document it holds.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter

    ''' <summary>Shows short messages in a small window at the bottom right of the screen that closes by itself.</summary>
    Public Class AlertControl
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property AutoFormDelay As Integer = 7000

        Public Sub Show(owner As Form, caption As String, text As String)
            Dim area = Screen.PrimaryScreen.WorkingArea
            Dim f As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                                    .StartPosition = FormStartPosition.Manual, .Size = New Size(300, 110)}
            f.Location = New Point(area.Right - f.Width, area.Bottom - f.Height)
            f.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(8)})
            Dim t As New Timer With {.Interval = AutoFormDelay}
            AddHandler t.Tick, Sub(s, e)
                                   t.Dispose()
                                   f.Close()
                               End Sub
            AddHandler f.FormClosed, Sub(s, e) t.Dispose()
            f.Show(owner)
            t.Start()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPdfViewer

    ''' <summary>Holds the PDF file it is given and shows its name (pages are not drawn).</summary>
    Public Class PdfViewer
        Inherits Control
        Public Property DocumentFilePath As String

        Public Sub LoadDocument(path As String)
            DocumentFilePath = path
            Text = IO.Path.GetFileName(path)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
