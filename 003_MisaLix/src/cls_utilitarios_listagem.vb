''' <summary>
''' Holds one listing file name, given to the constructor and readable or replaceable later through
''' NomeArquivo.
''' </summary>
Public Class cls_utilitarios_listagem

    Private _nomeArquivo As String

    Public Property NomeArquivo() As String
        Get
            Return Me._nomeArquivo
        End Get
        Set(ByVal value As String)
            Me._nomeArquivo = value
        End Set
    End Property
    Public Sub New(ByVal nomeArquivoListagem As String)
        Me._nomeArquivo = nomeArquivoListagem
    End Sub

End Class
