' Stand-in for DevExpress (XtraReports library): DevExpress.XtraGauges; a gauge control drawing its digital gauges' text.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Gauges.Digital

Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
        Property Name As String
    End Interface
End Namespace

Namespace DevExpress.XtraGauges.Core.Base
    Public Structure PointF2D
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
    End Structure
End Namespace

Namespace DevExpress.XtraGauges.Core.Model
    Public Enum DigitalBackgroundShapeSetType
        Style1
        Style8
        Style20
        Style22
    End Enum
End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing

    Public MustInherit Class BrushObject
        Friend MustOverride ReadOnly Property Color As Color
    End Class

    ''' <summary>A solid colour given as "Color:Name" or "Color:#AARRGGBB".</summary>
    Public Class SolidBrushObject
        Inherits BrushObject
        Private ReadOnly _color As Color
        Public Sub New(description As String)
            Dim s = description.Substring(description.IndexOf(":"c) + 1)
            _color = If(s.StartsWith("#"), Color.FromArgb(Convert.ToInt32(s.Substring(1), 16)), Color.FromName(s))
        End Sub
        Friend Overrides ReadOnly Property Color As Color
            Get
                Return _color
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital

    Public Class DigitalGaugeAppearance
        Public Property ContentBrush As BrushObject
    End Class

    Public Class DigitalBackgroundLayerComponent
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property TopLeft As PointF2D
        Public Property BottomRight As PointF2D
        Public Property ShapeType As DigitalBackgroundShapeSetType
        Public Property ZOrder As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows its Text as a display of DigitCount digits inside the gauge control.</summary>
    Public Class DigitalGauge
        Inherits Component
        Implements IGauge, ISupportInitialize
        Private _text As String = ""
        Friend Owner As Control
        Public Property Name As String = "" Implements IGauge.Name
        Public ReadOnly Property AppearanceOn As New DigitalGaugeAppearance With {.ContentBrush = New SolidBrushObject("Color:Lime")}
        Public ReadOnly Property AppearanceOff As New DigitalGaugeAppearance
        Public ReadOnly Property BackgroundLayers As New List(Of DigitalBackgroundLayerComponent)
        Public Property Bounds As Rectangle
        Public Property DigitCount As Integer
        Public Property ProportionalStretch As Boolean = True

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Owner?.Invalidate()
            End Set
        End Property

        Friend Sub Draw(g As Graphics, area As Rectangle)
            Dim r = If(Bounds.IsEmpty, area, Bounds)
            g.FillRectangle(Brushes.Black, r)
            Using f As New Font(FontFamily.GenericMonospace, Math.Max(6, r.Height * 0.45F), FontStyle.Bold, GraphicsUnit.Pixel),
                  b As New SolidBrush(If(AppearanceOn.ContentBrush?.Color, Color.Lime)),
                  sf As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
                g.DrawString(Text, f, b, r, sf)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGauges.Win

    Public Class GaugeCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of IGauge)
        Private ReadOnly owner As Control
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As IGauge)
            MyBase.InsertItem(index, item)
            Dim d = TryCast(item, DigitalGauge)
            If d IsNot Nothing Then d.Owner = owner
            owner.Invalidate()
        End Sub
    End Class

    Public Class GaugeControl
        Inherits Control
        Implements ISupportInitialize
        Public Sub New()
            Gauges = New GaugeCollection(Me)
            DoubleBuffered = True
        End Sub
        Public ReadOnly Property Gauges As GaugeCollection
        Public Property AutoLayout As Boolean = True

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each d In Gauges.OfType(Of DigitalGauge)()
                d.Draw(e.Graphics, ClientRectangle)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
