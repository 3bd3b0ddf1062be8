' Before each row prints, sets the picture box from the label's text: the file with that name in
' the TempImg folder under the startup path, otherwise produto.jpg beside the executable,
' otherwise no image.
Imports DevExpress.XtraReports.UI

Public Class rpt_orcamento_produtos

    Private Sub lblImagem_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles lblImagem.BeforePrint
        Try
            Dim cm As XRLabel = sender
            If cm.Text <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & cm.Text) Then
                    pciImagem.ImageUrl = Application.StartupPath & "\TempImg\" & cm.Text
                ElseIf System.IO.File.Exists(Application.StartupPath & "\produto.jpg") Then
                    pciImagem.ImageUrl = Application.StartupPath & "\produto.jpg"
                Else
                    pciImagem.Image = Nothing
                End If

            Else
                If System.IO.File.Exists(Application.StartupPath & "\produto.jpg") Then
                    pciImagem.ImageUrl = Application.StartupPath & "\produto.jpg"
                Else
                    ' Clears the image so a picture from an earlier row is not printed again.
                    pciImagem.Image = Nothing
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
