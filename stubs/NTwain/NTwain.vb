' Stands in for NTwain (TWAIN scanner access): the session and sources the back office's scan form uses; this machine has no TWAIN driver, so a session opens with no sources.
Namespace NTwain
    Public Enum SourceEnableMode
        NoUI
        ShowUI
        UIOnly
    End Enum

    Public Class DataTransferredEventArgs
        Inherits EventArgs
        Private ReadOnly imagem As IO.Stream
        Friend Sub New(imagem As IO.Stream)
            Me.imagem = imagem
        End Sub
        Public Function GetNativeImageStream() As IO.Stream
            Return imagem
        End Function
    End Class

    ''' <summary>A scanner the session found.</summary>
    Public Class DataSource
        Public Property Name As String = ""
        Public Function Open() As NTwain.Data.ReturnCode
            Return NTwain.Data.ReturnCode.Failure
        End Function
        Public Function Enable(mode As SourceEnableMode, modal As Boolean, windowHandle As IntPtr) As NTwain.Data.ReturnCode
            Return NTwain.Data.ReturnCode.Failure
        End Function
    End Class

    ''' <summary>The sources of the TWAIN drivers installed: none here.</summary>
    Public Class TwainSession
        Implements IEnumerable(Of DataSource)
        Private ReadOnly fontes As New List(Of DataSource)
        Public Event DataTransferred As EventHandler(Of DataTransferredEventArgs)

        Public Sub New(appId As NTwain.Data.TWIdentity)
        End Sub

        Public Function Open() As NTwain.Data.ReturnCode
            Return NTwain.Data.ReturnCode.Success
        End Function

        Public Function GetEnumerator() As IEnumerator(Of DataSource) Implements IEnumerable(Of DataSource).GetEnumerator
            Return fontes.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace

Namespace NTwain.Data
    Public Enum ReturnCode
        Success
        Failure
    End Enum

    Public Enum DataGroups
        Control = 1
        Image = 2
    End Enum

    Public Class TWIdentity
        Public Shared Function CreateFromAssembly(supportedGroups As DataGroups, assembly As Reflection.Assembly) As TWIdentity
            Return New TWIdentity
        End Function
    End Class
End Namespace
