''' <summary>
''' Holds printer settings. It currently has one label-printer object, created with the parent,
''' which stores a port and a band value as Doubles.
''' </summary>
Public Class cls_configuracao_impressoras

    Public Etiquetadoras As New cls_configuracao_etiquetadoras

End Class

Public Class cls_configuracao_etiquetadoras
    Private _porta As Double
    Private _band As Double

    Public Property porta As Double
        Get
            Return Me._porta
        End Get
        Set(value As Double)
            Me._porta = value
        End Set
    End Property

    Public Property band As String
        Get
            Return CStr(Me._band)
        End Get
        Set(value As String)
            ' The setter parses with CDbl under the current culture and throws on non-numeric
            ' text. The getter returns CStr of the stored Double.
            Me._band = CDbl(value)
        End Set
    End Property

    Public Enum modelo
        ARGOX_OS214PLUS = 1
        ZEBRA = 2
    End Enum

End Class
