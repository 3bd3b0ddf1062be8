''' <summary>
''' Holds two license flags in plain backing fields; both start False and are stored without checks.
''' </summary>
Public Class cls_dados_gw

    ''' <summary>
    ''' The field name says Control while the property says Controle, so search for both spellings
    ''' when tracing uses.
    ''' </summary>
    Private _licencaControlGw As Boolean
    Private _licencaRevenda As Boolean

    Public Property LicencaRevenda As Boolean
        Get
            Return Me._licencaRevenda
        End Get
        Set(value As Boolean)
            Me._licencaRevenda = value
        End Set
    End Property


    Public Property LicencaControleGw As Boolean
        Get
            Return Me._licencaControlGw
        End Get
        Set(value As Boolean)
            Me._licencaControlGw = value
        End Set
    End Property
End Class
