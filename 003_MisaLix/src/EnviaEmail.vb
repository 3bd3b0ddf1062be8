' Sends one HTML e-mail over SMTP using the shared settings emailCredenciais, emailPorta, emailSSl
' and emailHost. EnvioEmail first calls VerificaConfiguracaoEnvio, which shows a message box and
' returns False when a required setting is missing. It then builds the message with recipients,
' optional copies, an optional read receipt and an optional attachment, and sends it. The Finally
' block disposes the final message and client.
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient

Public Class EnviaEmail

    ''' <summary>
    ''' Returns True after a successful send and False when the configuration check fails. Send
    ''' errors are rethrown as ArgumentException with the original as the inner exception.
    ''' </summary>
    Function EnvioEmail(ByVal Remetente As String, ByVal Destinatario As String, ByVal Assunto As String, ByVal Corpo As String,
                       ByVal Copia As String, ByVal ConfirmacaoEnvio As Boolean, ByVal ReceberCopia As Boolean, Optional caminhaArquivo As String = "") As Boolean
        Dim SmTP As System.Net.Mail.SmtpClient = Nothing
        Dim message As System.Net.Mail.MailMessage = Nothing
        Try
            SmTP = New System.Net.Mail.SmtpClient
            message = New System.Net.Mail.MailMessage

            If VerificaConfiguracaoEnvio() = False Then Return False

            Dim tb As New DataTable

            tb.Columns.Add("EmailCopia", GetType(String))

            message = New MailMessage()

            message.From = New MailAddress(Remetente)

            ' Copia is then split on semicolons and empty pieces are skipped, so "a@x;;b@x;" adds
            ' two CC addresses.
            message.To.Add(Destinatario)

            'Verifica se o campo esta em branco
            If Copia <> "" Then

                'Varredura do numero de Emails
                For i As Integer = 0 To Split(Copia, ";").Length - 1

                    'Se o campo a ser lido não esta em branco
                    If Split(Copia, ";")(i) <> "" Then

                        'Adiciona como cópia
                        message.CC.Add(Split(Copia, ";")(i))

                    End If

                Next

            End If

            message.Priority = MailPriority.Normal

            ' Asks the receiving client to send a read notification back to the sender address.
            If ConfirmacaoEnvio = True Then message.Headers.Add("Disposition-Notification-To", Remetente)
            If ReceberCopia = True Then message.To.Add(Remetente)

            message.Subject = Assunto

            message.IsBodyHtml = True

            ' An empty path means no attachment; otherwise the file at that path is attached.
            If caminhaArquivo = "" Then
            Else
                message.Attachments.Add(New Attachment(caminhaArquivo))

            End If

            message.Body = Corpo

            ' These values passed VerificaConfiguracaoEnvio, but emailSSl is not checked there.
            smTP.Credentials = emailCredenciais

            smTP.Port = emailPorta
            smTP.EnableSsl = emailSSl
            smTP.Host = emailHost

            smTP.Send(message)

            Return True

        Catch ex As Exception
            Throw New ArgumentException(ex.Message, ex)

        Finally
            If message IsNot Nothing Then message.Dispose()
            If SmTP IsNot Nothing Then SmTP.Dispose()
        End Try
    End Function

    Private Function VerificaConfiguracaoEnvio() As Boolean
        Try

            If IsNothing(emailCredenciais) Then
                MsgBox("Não Foram informados login e senha do e-mail de envio.", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            If emailPorta <= 0 Then
                MsgBox("Porta de saida não pode ter o valor zero ou menor.", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            If emailHost = "" Then
                MsgBox("SMTP não informado.", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            Return True

        Catch ex As Exception
            ' The error is logged and the function falls through to its default return of False.
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Function
End Class
