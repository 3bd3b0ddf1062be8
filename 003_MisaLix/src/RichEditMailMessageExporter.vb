Imports System.Net.Mail

''' <summary>
''' Puts the text of a rich edit control into an e-mail as its HTML body.
''' </summary>
Public Class RichEditMailMessageExporter
    Private ReadOnly _controle As DevExpress.XtraRichEdit.RichEditControl
    Private ReadOnly _mensagem As MailMessage

    Public Sub New(ByVal controle As DevExpress.XtraRichEdit.RichEditControl, ByVal mensagem As MailMessage)
        _controle = controle
        _mensagem = mensagem
    End Sub

    Public Sub Export()
        _mensagem.IsBodyHtml = True
        _mensagem.BodyEncoding = System.Text.Encoding.UTF8
        If _controle IsNot Nothing Then _mensagem.Body = _controle.HtmlText
    End Sub
End Class
