' Stands in for the Visual Basic Power Packs shapes: a container control that draws its line shapes and covers only the lines, so the controls under it stay visible.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Friend Container As ShapeContainer
        Private _borderColor As Color = SystemColors.ControlText
        Private _borderWidth As Integer = 1

        Public Property Name As String
        Public Property Anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Muda()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value : Muda()
            End Set
        End Property

        Protected Sub Muda()
            If Container IsNot Nothing Then Container.Refaz()
        End Sub

        Friend MustOverride Sub Desenha(g As Graphics)
        Friend MustOverride Sub Contorno(caminho As GraphicsPath)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(value As Integer)
                _x1 = value : Muda()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(value As Integer)
                _y1 = value : Muda()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(value As Integer)
                _x2 = value : Muda()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(value As Integer)
                _y2 = value : Muda()
            End Set
        End Property

        Friend Overrides Sub Desenha(g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub

        ''' <summary>The band the line covers: its length, widened by the pen on both sides.</summary>
        Friend Overrides Sub Contorno(caminho As GraphicsPath)
            Dim dx = CSng(X2 - X1), dy = CSng(Y2 - Y1)
            Dim comprimento = CSng(Math.Max(Math.Sqrt(dx * dx + dy * dy), 1))
            Dim meia = (BorderWidth + 1) / 2.0F
            Dim nx = -dy / comprimento * meia, ny = dx / comprimento * meia
            Dim ex = dx / comprimento * meia, ey = dy / comprimento * meia
            caminho.AddPolygon({New PointF(X1 + nx - ex, Y1 + ny - ey), New PointF(X2 + nx + ex, Y2 + ny + ey),
                                New PointF(X2 - nx + ex, Y2 - ny + ey), New PointF(X1 - nx - ex, Y1 - ny - ey)})
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly dono As ShapeContainer

        Friend Sub New(dono As ShapeContainer)
            Me.dono = dono
        End Sub

        Public Sub AddRange(formas As Shape())
            For Each f In formas
                Add(f)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            MyBase.InsertItem(index, item)
            item.Container = dono
            dono.Refaz()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            _Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
            Refaz()
        End Sub

        ''' <summary>Limits the control to the shapes' outlines and repaints them.</summary>
        Friend Sub Refaz()
            Using caminho As New GraphicsPath
                For Each f In Shapes
                    f.Contorno(caminho)
                Next
                Region = New Region(caminho)
            End Using
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            For Each f In Shapes
                f.Desenha(e.Graphics)
            Next
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
