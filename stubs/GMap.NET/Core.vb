' Stands in for GMap.NET's core types: points, routes, places and providers. The providers reach no map service, so routes and places are never found.
Namespace GMap.NET

    Public Structure PointLatLng
        Public Sub New(lat As Double, lng As Double)
            Me.Lat = lat
            Me.Lng = lng
        End Sub
        Public Property Lat As Double
        Public Property Lng As Double
    End Structure

    Public Enum AccessMode
        ServerAndCache
    End Enum

    Public Enum MouseWheelZoomType
        MousePositionAndCenter
    End Enum

    Public Enum GeoCoderStatusCode
        G_GEO_SUCCESS
        G_GEO_UNKNOWN_ADDRESS
    End Enum

    Public Class MapRoute
        Public Property Name As String
        Public Property Points As New List(Of PointLatLng)
        Public Property Distance As Double
        Public ReadOnly Property From As PointLatLng?
            Get
                Return If(Points.Count > 0, Points.First(), CType(Nothing, PointLatLng?))
            End Get
        End Property
        Public ReadOnly Property [To] As PointLatLng?
            Get
                Return If(Points.Count > 0, Points.Last(), CType(Nothing, PointLatLng?))
            End Get
        End Property
    End Class

    Public Class Placemark
        Public Property ThoroughfareName As String
    End Class

    Public Interface RoutingProvider
        Function GetRoute(inicio As String, fim As String, evitarRodovias As Boolean, aPe As Boolean, zoom As Integer) As MapRoute
    End Interface

    Public Class GMaps
        Public Property Mode As AccessMode
    End Class

    Public Class Singleton(Of T As New)
        Public Shared ReadOnly Property Instance As New T
    End Class

End Namespace

Namespace GMap.NET.MapProviders

    ''' <summary>A map service that cannot be reached: every route and address lookup finds nothing.</summary>
    Public MustInherit Class GMapProvider
        Implements RoutingProvider

        Public Function GetRoute(inicio As String, fim As String, evitarRodovias As Boolean, aPe As Boolean, zoom As Integer) As MapRoute Implements RoutingProvider.GetRoute
            Return Nothing
        End Function

        Public Function GetPlacemark(ponto As PointLatLng, ByRef status As GeoCoderStatusCode) As Placemark
            status = GeoCoderStatusCode.G_GEO_UNKNOWN_ADDRESS
            Return Nothing
        End Function
    End Class

    Public Class GoogleMapProvider
        Inherits GMapProvider
        Public Shared ReadOnly Property Instance As New GoogleMapProvider
    End Class

    Public Class BingMapProvider
        Inherits GMapProvider
        Public Shared ReadOnly Property Instance As New BingMapProvider
    End Class

    Public Class GMapProviders
        Public Shared ReadOnly Property GoogleMap As GoogleMapProvider = GoogleMapProvider.Instance
    End Class

End Namespace
