' Stands in for GMap.NET's WinForms map control: keeps its overlays, markers and routes as the code sets them and draws them (no tiles: there is no map service) on a Web Mercator view around Position.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports GMap.NET.MapProviders

Namespace GMap.NET.WindowsForms

    Public Enum HelperLineOptions
        DontShow
    End Enum

    Public Enum ScaleModes
        [Integer]
    End Enum

    Public Enum MarkerTooltipMode
        OnMouseOver
        Always
    End Enum

    Public MustInherit Class GMapMarker
        Implements IDisposable

        Friend Overlay As GMapOverlay
        Public Property Position As PointLatLng
        Public Property ToolTipText As String
        Public Property ToolTipMode As MarkerTooltipMode

        Protected Sub New(posicao As PointLatLng)
            Position = posicao
        End Sub

        Friend MustOverride Sub Desenha(g As Graphics, p As PointF)

        Public Sub Dispose() Implements IDisposable.Dispose
            If Overlay IsNot Nothing Then Overlay.Markers.Remove(Me)
        End Sub
    End Class

    Public Class GMapRoute
        Public Property Name As String
        Public Property IsHitTestVisible As Boolean
        Public ReadOnly Property Points As List(Of PointLatLng)

        Public Sub New(pontos As IEnumerable(Of PointLatLng), nome As String)
            _Points = pontos.ToList()
            Name = nome
        End Sub
    End Class

    Public Class GMapPolygon
        Public ReadOnly Property Points As New List(Of PointLatLng)

        Public Sub Clear()
            Points.Clear()
        End Sub
    End Class

    Public Class GMapOverlay
        Friend Control As GMapControl
        Public Property Id As String
        Public ReadOnly Property Markers As New ObservableCollection(Of GMapMarker)
        Public ReadOnly Property Routes As New ObservableCollection(Of GMapRoute)

        Public Sub New(Optional id As String = "")
            Me.Id = id
            AddHandler Markers.CollectionChanged, AddressOf Mudou
            AddHandler Routes.CollectionChanged, AddressOf Mudou
        End Sub

        Private Sub Mudou(sender As Object, e As NotifyCollectionChangedEventArgs)
            If e.NewItems IsNot Nothing Then
                For Each m In e.NewItems.OfType(Of GMapMarker)()
                    m.Overlay = Me
                Next
            End If
            If Control IsNot Nothing Then Control.Invalidate()
        End Sub

        Public Sub Clear()
            Markers.Clear()
            Routes.Clear()
        End Sub
    End Class

    Public Class GMapControl
        Inherits UserControl

        Private _position As PointLatLng
        Private _zoom As Double = 2
        Public ReadOnly Property Overlays As New ObservableCollection(Of GMapOverlay)
        Public Property MapProvider As GMapProvider
        Public Property CacheLocation As String
        Public Property MinZoom As Integer = 2
        Public Property MaxZoom As Integer = 18
        Public Property Bearing As Single
        Public Property CanDragMap As Boolean
        Public Property EmptyTileColor As Color = Color.Navy
        Public Property GrayScaleMode As Boolean
        Public Property HelperLineOption As HelperLineOptions
        Public Property LevelsKeepInMemmory As Integer
        Public Property MarkersEnabled As Boolean = True
        Public Property MouseWheelZoomType As MouseWheelZoomType
        Public Property NegativeMode As Boolean
        Public Property PolygonsEnabled As Boolean = True
        Public Property RetryLoadTile As Integer
        Public Property RoutesEnabled As Boolean = True
        Public Property ScaleMode As ScaleModes
        Public Property SelectedAreaFillColor As Color
        Public Property ShowTileGridLines As Boolean

        Public Sub New()
            DoubleBuffered = True
            AddHandler Overlays.CollectionChanged, Sub(s, e)
                                                       If e.NewItems IsNot Nothing Then
                                                           For Each o In e.NewItems.OfType(Of GMapOverlay)()
                                                               o.Control = Me
                                                           Next
                                                       End If
                                                       Invalidate()
                                                   End Sub
        End Sub

        Public Property Position As PointLatLng
            Get
                Return _position
            End Get
            Set(value As PointLatLng)
                _position = value : Invalidate()
            End Set
        End Property

        Public Property Zoom As Double
            Get
                Return _zoom
            End Get
            Set(value As Double)
                _zoom = value : Invalidate()
            End Set
        End Property

        ''' <summary>Needs a geocoding service; with none the position stays where it is.</summary>
        Public Function SetPositionByKeywords(palavras As String) As GeoCoderStatusCode
            Return GeoCoderStatusCode.G_GEO_UNKNOWN_ADDRESS
        End Function

        ''' <summary>Centres the view on the route and takes the largest zoom that shows all of it.</summary>
        Public Function ZoomAndCenterRoute(rota As GMapRoute) As Boolean
            If rota Is Nothing OrElse rota.Points.Count = 0 Then Return False
            Position = New PointLatLng((rota.Points.Min(Function(p) p.Lat) + rota.Points.Max(Function(p) p.Lat)) / 2,
                                       (rota.Points.Min(Function(p) p.Lng) + rota.Points.Max(Function(p) p.Lng)) / 2)
            For z = MaxZoom To MinZoom Step -1
                Zoom = z
                If rota.Points.All(Function(p) ClientRectangle.Contains(Point.Round(NaTela(p)))) Then Exit For
            Next
            Return True
        End Function

        ''' <summary>Web Mercator: 256 pixels per tile, 2^Zoom tiles across the world.</summary>
        Private Function Pixel(p As PointLatLng) As PointF
            Dim mundo = 256 * Math.Pow(2, Zoom)
            Dim lat = Math.Max(-85.05, Math.Min(85.05, p.Lat)) * Math.PI / 180
            Return New PointF(CSng((p.Lng + 180) / 360 * mundo), CSng((1 - Math.Log(Math.Tan(lat) + 1 / Math.Cos(lat)) / Math.PI) / 2 * mundo))
        End Function

        Private Function NaTela(p As PointLatLng) As PointF
            Dim a = Pixel(p), c = Pixel(Position)
            Return New PointF(a.X - c.X + Width / 2.0F, a.Y - c.Y + Height / 2.0F)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(EmptyTileColor)
            For Each o In Overlays.Distinct()
                If RoutesEnabled Then
                    For Each r In o.Routes.Where(Function(x) x.Points.Count > 1)
                        Using caneta As New Pen(Color.MidnightBlue, 4)
                            e.Graphics.DrawLines(caneta, r.Points.Select(AddressOf NaTela).ToArray())
                        End Using
                    Next
                End If
                If MarkersEnabled Then
                    For Each m In o.Markers
                        Dim p = NaTela(m.Position)
                        m.Desenha(e.Graphics, p)
                        If m.ToolTipMode = MarkerTooltipMode.Always AndAlso m.ToolTipText <> "" Then
                            e.Graphics.DrawString(m.ToolTipText, Font, Brushes.White, p.X + 8, p.Y - 8)
                        End If
                    Next
                End If
            Next
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace

Namespace GMap.NET.WindowsForms.Markers

    Public Enum GMarkerGoogleType
        green
        green_dot
        green_big_go
        red_dot
        white_small
        black_small
        blue_pushpin
    End Enum

    ''' <summary>A pin drawn in the colour its type names.</summary>
    Public Class GMarkerGoogle
        Inherits GMapMarker
        Public ReadOnly Property Type As GMarkerGoogleType

        Public Sub New(posicao As PointLatLng, tipo As GMarkerGoogleType)
            MyBase.New(posicao)
            _Type = tipo
        End Sub

        Friend Overrides Sub Desenha(g As Graphics, p As PointF)
            Dim raio = If(Type.ToString().Contains("small"), 4, If(Type.ToString().Contains("big"), 9, 6))
            Using pincel As New SolidBrush(Color.FromName(Type.ToString().Split("_"c)(0)))
                g.FillEllipse(pincel, p.X - raio, p.Y - 2 * raio, 2 * raio, 2 * raio)
            End Using
            g.DrawLine(Pens.Black, p.X, p.Y - raio, p.X, p.Y)
        End Sub
    End Class

End Namespace
