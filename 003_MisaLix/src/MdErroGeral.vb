Module MdErroGeral

    ''' <summary>
    ''' Entry point for unhandled errors. It never returns, because both branches end the process
    ''' with End.
    ''' </summary>
    Public Sub GravaErroGeral(ByVal NumeroErro As String, ByVal DescricaoErro As String, Optional ByVal ex As Exception = Nothing, Optional ByVal exibirMensagem As Boolean = True)
        ' Connection failures are recognised only by these exact English message texts, so a
        ' differently worded or translated message goes to the log-and-email branch instead.
        If InStr(DescricaoErro, "Unable to connect to any of the specified MySQL hosts") > 0 _
            Or InStr(DescricaoErro, "Fatal error encountered during command execution") > 0 _
            Or InStr(DescricaoErro, "Timeout expired.  The timeout period elapsed prior to completion of the operation or the server is not responding.") > 0 Then

            ' Connection failures are not logged or emailed. The dialog shows the configured
            ' server name or address, and then the application ends.
            MsgBox("Não foi possível conectar ao Servidor do banco de dados, verifique com o administrador da sua rede ou entre em contato com o suporte técnico!" & vbNewLine & "Operações:" & _
                   vbNewLine & "1º) Verifique se o Servidor esta ligado Nome\Ip: " & ServidorBancoGw & _
                   vbNewLine & "2º) Verifique se o cabo de Rede esta conectado nesta maquina" & _
                   vbNewLine & "3º) Verifique se a Placa de Rede não esta desabilitada" & _
                   vbNewLine & "4º) Verifique se o nome ou ip do Servidor esta informado corretamente" & _
                   vbNewLine & "5º) Verifique se o Serviço do Banco de Dados não esta parado", MsgBoxStyle.Critical, "Gw")
            End
        Else
            ' Logging runs before the dialog, so the screenshot shows the screen at the time of
            ' the error, and the log and email are done before the user can close anything.
            GeraLogErro(NumeroErro, DescricaoErro, ex)
            If exibirMensagem Then MsgBox("Ocorreu um erro interno no sistema segue seu Numero: " & NumeroErro & vbNewLine & "Descrição: " & DescricaoErro & vbNewLine & "O sistema será fechado, para manter a integridade das informações.", MsgBoxStyle.Critical, "Gw")
            End
        End If
    End Sub
    Private Sub GeraLogErro(ByVal NumeroErro As String, ByVal DescricaoErro As String, Optional ByVal ErroCompleto As Exception = Nothing)
        ' Any failure here is ignored, so the caller still shows its message and ends.
        Try
            Dim ErroCompletoString As String = ""
            If Not IsNothing(ErroCompleto) Then
                ErroCompletoString = ErroCompleto.StackTrace.ToString
                ' Passing True asks for file names and line numbers where symbol files are
                ' available.
                Dim Trace As New System.Diagnostics.StackTrace(ErroCompleto, True)
                ErroCompletoString = Trace.ToString
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Log") Then
                Dim direct As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(Application.StartupPath & "\Log")
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Log\Img") Then
                Dim direct As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(Application.StartupPath & "\Log\Img")
            End If

            ' Slashes from the culture's date format are replaced because they are not allowed in
            ' file names. Time parts are not zero-padded, for example 14:07:09 gives
            ' "-14-7-9.jpg", so two errors in the same second get the same name.
            Dim nomeimg As String = Replace(Date.Now.Date, "/", "-") & "-" & Date.Now.Hour & "-" & Date.Now.Minute & "-" & Date.Now.Second & ".jpg"
            ' Only the primary screen is captured.
            Dim capture As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height, Imaging.PixelFormat.Format32bppArgb)
            Dim printscr As Graphics = Graphics.FromImage(capture)
            printscr.CopyFromScreen(My.Computer.Screen.Bounds.X, My.Computer.Screen.Bounds.Y, 0, 0, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Size, CopyPixelOperation.SourceCopy)
            capture.Save(Application.StartupPath & "\Log\Img\" & nomeimg, System.Drawing.Imaging.ImageFormat.Jpeg)

            ' The separator line divides entries in the appended log.
            Dim Mesagem As String = "Data Hora: " & Date.Now & vbNewLine & _
                   "Nº Caixa: " & NumeroCaixa & vbNewLine & _
                   "Erro Nº: " & NumeroErro & vbNewLine & _
                   "Descrição do Erro: " & DescricaoErro & vbNewLine & _
                   "Versão: " & MdlFuncoesGerais.NomeVersaoGw & vbNewLine & "MODULO: OFFICE" & vbNewLine & "CODIGO EMPRESA: " & Idloja & vbNewLine & _
                   "Erro Completo" & vbNewLine & ErroCompletoString & vbNewLine & _
                   "========================================"
            If System.IO.File.Exists(Application.StartupPath & "\Log\LogVendas.txt") Then
                Dim escreve As New IO.StreamWriter(Application.StartupPath & "\Log\LogVendas.txt", True)
                escreve.WriteLine(Mesagem)
                escreve.Close()
                escreve.Dispose()
            Else
                Dim escreve As System.IO.StreamWriter = New System.IO.StreamWriter(Application.StartupPath & "\Log\LogVendas.txt")
                escreve.WriteLine(Mesagem)
                escreve.Close()
                escreve.Dispose()
            End If

            ' envio de erro por email
            Dim client As New System.Net.Mail.SmtpClient
            Dim newmen As New System.Net.Mail.MailMessage
            Dim attachment0 As System.Net.Mail.Attachment

            Dim attachment1 As System.Net.Mail.Attachment

            'criar o attachment 
            attachment0 = New System.Net.Mail.Attachment(Application.StartupPath & "\Log\Img\" & nomeimg, System.Net.Mime.MediaTypeNames.Application.Octet)
            ' The whole accumulated log is attached, not only this entry.
            attachment1 = New System.Net.Mail.Attachment(Application.StartupPath & "\Log\LogVendas.txt", System.Net.Mime.MediaTypeNames.Application.Octet)

            client.Credentials = New System.Net.NetworkCredential("erros@suporte.example", "SMTP_PASSWORD")
            client.Port = 587
            client.Host = "smtp.suporte.example"

            newmen = New System.Net.Mail.MailMessage
            newmen.Attachments.Add(attachment0)
            newmen.Attachments.Add(attachment1)
            newmen.From = New System.Net.Mail.MailAddress("erros@suporte.example")
            newmen.To.Add("erros@suporte.example")
            newmen.Subject = "Erro Office Net " & NomeFantasia
            newmen.Body = "Erro no Sistema de Vendas Net"

            ' Send blocks until the server accepts the message or fails. The files stay on disk
            ' either way.
            client.Send(newmen)
        Catch ex As Exception

        End Try

    End Sub

End Module
