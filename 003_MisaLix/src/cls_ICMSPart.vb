''' <summary>
''' Holds the text values of one ICMS group as plain string properties, with no methods and no logic
''' of its own. Each property reads and writes its own private field, so instances share no state
''' and no call order is needed. Whatever fills or reads these values does so property by property.
''' A property that is never set stays Nothing.
''' </summary>
Public Class cls_ICMSPart
    ''' <summary>
    ''' Every field in this class is a String. No setter parses, trims or checks its value, so the
    ''' field holds exactly the text the caller assigned.
    ''' </summary>
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal value As String)
            _orig = value
        End Set
    End Property

    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal value As String)
            _CST = value
        End Set
    End Property

    Private _modBC As String
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(ByVal value As String)
            _modBC = value
        End Set
    End Property

    ''' <summary>
    ''' Numeric-looking values such as this one are kept as text. Their decimal separator, rounding
    ''' and number of digits are whatever the caller stored, because nothing here converts them.
    ''' </summary>
    Private _vBC As String
    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(ByVal value As String)
            _vBC = value
        End Set
    End Property

    Private _pRedBC As String
    Public Property pRedBC() As String
        Get
            Return _pRedBC
        End Get
        Set(ByVal value As String)
            _pRedBC = value
        End Set
    End Property

    Private _pICMS As String
    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(ByVal value As String)
            _pICMS = value
        End Set
    End Property

    Private _vICMS As String
    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(ByVal value As String)
            _vICMS = value
        End Set
    End Property

    ''' <summary>
    ''' This field and the ones after it are set independently of the fields above. The class does
    ''' not require any of them to be filled together.
    ''' </summary>
    Private _modBCST As String
    Public Property modBCST() As String
        Get
            Return _modBCST
        End Get
        Set(ByVal value As String)
            _modBCST = value
        End Set
    End Property

    Private _pMVAST As String
    Public Property pMVAST() As String
        Get
            Return _pMVAST
        End Get
        Set(ByVal value As String)
            _pMVAST = value
        End Set
    End Property

    Private _pRedBCST As String
    Public Property pRedBCST() As String
        Get
            Return _pRedBCST
        End Get
        Set(ByVal value As String)
            _pRedBCST = value
        End Set
    End Property

    Private _vBCST As String
    Public Property vBCST() As String
        Get
            Return _vBCST
        End Get
        Set(ByVal value As String)
            _vBCST = value
        End Set
    End Property

    Private _pICMSST As String
    Public Property pICMSST() As String
        Get
            Return _pICMSST
        End Get
        Set(ByVal value As String)
            _pICMSST = value
        End Set
    End Property

    Private _vICMSST As String
    Public Property vICMSST() As String
        Get
            Return _vICMSST
        End Get
        Set(ByVal value As String)
            _vICMSST = value
        End Set
    End Property

    Private _pBCOp As String
    Public Property pBCOp() As String
        Get
            Return _pBCOp
        End Get
        Set(ByVal value As String)
            _pBCOp = value
        End Set
    End Property
    ''' <summary>
    ''' This field is declared directly after pBCOp with no blank line between them, but it behaves
    ''' like every other field: a plain stored string.
    ''' </summary>
    Private _UFST As String
    Public Property UFST() As String
        Get
            Return _UFST
        End Get
        Set(ByVal value As String)
            _UFST = value
        End Set
    End Property
End Class
