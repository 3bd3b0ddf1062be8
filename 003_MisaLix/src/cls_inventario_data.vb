' Carries the dates and timestamps for inventory work as plain Date properties; none of them is
' derived from another, and none is checked against another. An unset value reads 01/01/0001
' 00:00.
Imports System
Public Class cls_inventario_data

    Private _datahora, _data, _data_contagem As DateTime

    ''' <summary>
    ''' These three are auto-implemented, so their backing fields are hidden, unlike the explicit
    ''' DateTime fields above; in VB, Date and DateTime are the same type.
    ''' </summary>
    Public Property DataFinal As Date
    Public Property DataInicial As Date
    Public Property UltimaDataInventario As Date
    Public Property datahora As Date
        Get
            Return _datahora
        End Get
        Set(ByVal value As Date)
            _datahora = value
        End Set
    End Property

    Public Property data As Date
        Get
            Return _data
        End Get
        Set(ByVal value As Date)
            _data = value
        End Set
    End Property
    Public Property data_contagem As Date
        Get
            Return _data_contagem
        End Get
        Set(ByVal value As Date)
            _data_contagem = value
        End Set
    End Property


End Class
