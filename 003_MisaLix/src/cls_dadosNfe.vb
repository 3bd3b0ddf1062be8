''' <summary>
''' Holds two text values for an NFe record, an identifier and a version, through plain properties,
''' with no validation or behaviour of its own.
''' </summary>
Public Class cls_dadosNfe
    Private _versao As String
    Private _idIdentificador As String

    Public Property IdIdentificador() As String
        Get
            Return Me._idIdentificador
        End Get
        Set(value As String)
            Me._idIdentificador = value
        End Set
    End Property

    Public Property Versao() As String
        Get
            Return Me._versao
        End Get
        Set(value As String)
            Me._versao = value
        End Set
    End Property
End Class
