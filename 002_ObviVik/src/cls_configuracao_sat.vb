''' <summary>
''' Holds four configuration values for a SAT setup: a serial number, a layout version, a model
''' string and a Boolean flag. Each is a plain get/set property over its own private field, with no
''' validation or cross-checks between them.
''' </summary>
Public Class cls_configuracao_sat
    Private _satHomologa As Boolean
    Private _satModeloHomologa As String
    Private _versaoLayout As String
    Private _numeroSerie As String

    ''' <summary>
    ''' Until assigned, the string properties return Nothing rather than an empty string.
    ''' </summary>
    Public Property NumeroSerie As String
        Get
            Return _numeroSerie
        End Get
        Set(value As String)
            _numeroSerie = value
        End Set
    End Property

    Public Property VersaoLayout As String
        Get
            Return _versaoLayout
        End Get
        Set(value As String)
            _versaoLayout = value
        End Set
    End Property

    Public Property SatModeloHomologa As String
        Get
            Return _satModeloHomologa
        End Get
        Set(value As String)
            _satModeloHomologa = value
        End Set
    End Property

    ''' <summary>
    ''' Reads as False until set, because the backing field has no initializer.
    ''' </summary>
    Public Property SatHomologa As Boolean
        Get
            Return _satHomologa
        End Get
        Set(value As Boolean)
            _satHomologa = value
        End Set
    End Property

End Class
