' Stand-in for DevExpress (XtraRichEdit library): RichEditControl on a RichTextBox, holding the text and RTF the code sets and reads, with a plain HTML form.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
        Mht
        WordML
        Doc
    End Enum

    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum

    Public Enum DocumentLayoutUnit
        Document
        Twip
        Pixel
    End Enum

    Public Enum RichEditRulerVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Interface IRichEditControl
    End Interface

    Public Class RulerOptions
        Public Property Visibility As RichEditRulerVisibility
    End Class

    Public Class FieldOptions
        Public Property UseCurrentCultureDateTimeFormat As Boolean
    End Class

    Public Class MailMergeOptions
        Public Property KeepLastParagraph As Boolean
    End Class

    Public Class HtmlExportOptions
        Public Property EmbedImages As Boolean
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Html As New HtmlExportOptions
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property HorizontalRuler As New RulerOptions
        Public ReadOnly Property VerticalRuler As New RulerOptions
        Public ReadOnly Property Fields As New FieldOptions
        Public ReadOnly Property MailMerge As New MailMergeOptions
        Public ReadOnly Property Export As New ExportOptions
    End Class

    ''' <summary>
    ''' A rich text editor: Text, RtfText and HtmlText read and write its content (HTML kept as its text in paragraphs);
    ''' LoadDocument and SaveDocument read and write files as RTF, HTML or plain text.
    ''' </summary>
    Public Class RichEditControl
        Inherits RichTextBox
        Implements IRichEditControl

        Public Sub New()
            Document = New Document(Me)
        End Sub

        Public ReadOnly Property Document As Document
        Public ReadOnly Property Options As New RichEditControlOptions
        Public Property ActiveViewType As RichEditViewType
        Public Property LayoutUnit As DocumentLayoutUnit
        Public Property MenuManager As IDXMenuManager

        Public Property RtfText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                If value IsNot Nothing AndAlso value.StartsWith("{\rtf") Then Rtf = value Else Text = value
            End Set
        End Property

        Public Property HtmlText As String
            Get
                Return ToHtml(Text)
            End Get
            Set(value As String)
                Text = FromHtml(value)
            End Set
        End Property

        Public Sub CreateNewDocument()
            Clear()
        End Sub

        Public Sub LoadDocument(fileName As String)
            LoadDocument(fileName, FormatOf(fileName))
        End Sub

        Public Sub LoadDocument(fileName As String, format As DocumentFormat)
            Select Case format
                Case DocumentFormat.Rtf : RtfText = File.ReadAllText(fileName)
                Case DocumentFormat.Html, DocumentFormat.Mht : HtmlText = File.ReadAllText(fileName)
                Case Else : Text = File.ReadAllText(fileName)
            End Select
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Select Case format
                Case DocumentFormat.Rtf : File.WriteAllText(fileName, Rtf)
                Case DocumentFormat.Html, DocumentFormat.Mht : File.WriteAllText(fileName, HtmlText)
                Case Else : File.WriteAllText(fileName, Text)
            End Select
        End Sub

        Private Shared Function FormatOf(fileName As String) As DocumentFormat
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".rtf" : Return DocumentFormat.Rtf
                Case ".htm", ".html" : Return DocumentFormat.Html
                Case Else
                    Dim head = File.ReadAllText(fileName)
                    Return If(head.StartsWith("{\rtf"), DocumentFormat.Rtf, If(head.TrimStart().StartsWith("<"), DocumentFormat.Html, DocumentFormat.PlainText))
            End Select
        End Function

        ''' <summary>The text as an HTML page, one paragraph a line.</summary>
        Friend Shared Function ToHtml(text As String) As String
            Dim lines = text.Replace(vbCrLf, vbLf).Split(ChrW(10)).Select(Function(l) "<p>" & If(l = "", "&nbsp;", WebUtility.HtmlEncode(l)) & "</p>")
            Return "<html><body>" & String.Join("", lines) & "</body></html>"
        End Function

        ''' <summary>The text of an HTML page: breaks and paragraph ends become new lines, tags are dropped.</summary>
        Friend Shared Function FromHtml(html As String) As String
            If html Is Nothing Then Return ""
            Dim s = Regex.Replace(html, "<(head|style|script)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\s*[\r\n]+\s*", " ")
            s = Regex.Replace(s, "<br\s*/?>|</p>|</div>|</tr>|</h\d>|</li>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            Return WebUtility.HtmlDecode(s).Replace(ChrW(160), " "c).TrimEnd(ChrW(10), " "c).Replace(vbLf, vbCrLf)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Class DocumentPosition
        Friend Sub New(pos As Integer)
            Me.Pos = pos
        End Sub
        Friend ReadOnly Pos As Integer
        Public Function ToInt() As Integer
            Return Pos
        End Function
    End Class

    Public Class DocumentRange
        Private ReadOnly doc As SubDocument
        Friend Sub New(doc As SubDocument, start As Integer, length As Integer)
            Me.doc = doc : Me.Start = New DocumentPosition(start) : Me.End = New DocumentPosition(start + length) : Me.Length = length
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer

        Public Function BeginUpdateDocument() As SubDocument
            Return doc
        End Function

        Public Sub EndUpdateDocument(document As SubDocument)
        End Sub
    End Class

    ''' <summary>The content of a rich edit control as the document API sees it.</summary>
    Public Class SubDocument
        Protected ReadOnly Control As RichEditControl
        Friend Sub New(control As RichEditControl)
            Me.Control = control
        End Sub

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Me, 0, Control.TextLength)
            End Get
        End Property

        Public Function GetText(range As DocumentRange) As String
            Return Control.Text.Substring(range.Start.Pos, range.Length)
        End Function

        Public Function GetHtmlText(range As DocumentRange, provider As Office.Services.IUriProvider) As String
            Return RichEditControl.ToHtml(GetText(range))
        End Function

        Public Function InsertText(pos As DocumentPosition, text As String) As DocumentRange
            Control.Select(pos.Pos, 0)
            Control.SelectedText = text
            Return New DocumentRange(Me, pos.Pos, text.Length)
        End Function

        Public Function InsertHtmlText(pos As DocumentPosition, html As String) As DocumentRange
            Return InsertText(pos, RichEditControl.FromHtml(html))
        End Function
    End Class

    Public Class Document
        Inherits SubDocument
        Friend Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub

        Public ReadOnly Property Selection As DocumentRange
            Get
                Return New DocumentRange(Me, Control.SelectionStart, Control.SelectionLength)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Model
    Public Enum BorderLineStyle
        None
        [Single]
        Dotted
        Dashed
        [Double]
    End Enum

    ''' <summary>A border as a table border item holds it.</summary>
    Public Class BorderInfo
        Public Property Color As Color
        Public Property Frame As Boolean
        Public Property Offset As Integer
        Public Property Shadow As Boolean
        Public Property Style As BorderLineStyle
        Public Property Width As Integer
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Export
    Public Class HtmlDocumentExporterOptions
        Public Property Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
        Public Property EmbedImages As Boolean
    End Class
End Namespace
