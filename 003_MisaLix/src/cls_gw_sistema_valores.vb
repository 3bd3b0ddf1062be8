''' <summary>
''' Classe que trata os valores para os produtos GW
''' </summary>
Public Class cls_gw_sistema_valores
#Region "variaveis"
    ''' <summary>
    ''' Double here, while cls_gw_sistema_licenca keeps ValorManutencao as Decimal, so copying
    ''' between the two converts the value and can change its last digits.
    ''' </summary>
    Private _valorManutencao As Double
    Private _valorAdicional As Double
    ''' <summary>
    ''' Also a Double, so nothing here prevents a fractional, zero or negative instalment number.
    ''' </summary>
    Private _numeroParcela As Double
#End Region

#Region "propriedades"
    Public Property NumeroParcela() As Double
        Get
            Return Me._numeroParcela
        End Get
        Set(ByVal value As Double)
            Me._numeroParcela = value
        End Set
    End Property
    Public Property ValorAdicional() As Double
        Get
            Return Me._valorAdicional
        End Get
        Set(ByVal value As Double)
            Me._valorAdicional = value
        End Set
    End Property
    Public Property ValorManutencao() As Double
        Get
            Return Me._valorManutencao
        End Get
        Set(ByVal value As Double)
            Me._valorManutencao = value
        End Set
    End Property
#End Region
End Class
