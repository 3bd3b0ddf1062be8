''' <summary>
''' Holds a language name, which the private shared handler below sets to "pt".
''' </summary>
Class CustomizeLanguageEventArgs
    Property LanguageName As String

    Private Shared Sub application_CustomizeLanguage(sender As Object, e As CustomizeLanguageEventArgs)
        e.LanguageName = "pt"
    End Sub
End Class
