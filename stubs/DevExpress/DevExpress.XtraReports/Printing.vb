' Stand-in for DevExpress (XtraReports library): DevExpress.XtraPrinting enums, padding, bricks and the brick graphics of link areas.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.XtraPrinting

    Public Enum TextAlignment
        TopLeft = 1
        TopCenter = 2
        TopRight = 4
        TopJustify = 8
        MiddleLeft = 16
        MiddleCenter = 32
        MiddleRight = 64
        MiddleJustify = 128
        BottomLeft = 256
        BottomCenter = 512
        BottomRight = 1024
        BottomJustify = 2048
    End Enum

    <Flags>
    Public Enum BorderSide
        None = 0
        Left = 1
        Top = 2
        Right = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum BorderDashStyle
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        [Double]
    End Enum

    Public Enum ImageSizeMode
        Normal
        StretchImage
        ZoomImage
        AutoSize
        CenterImage
        Squeeze
    End Enum

    Public Enum PageInfo
        None
        Number
        NumberOfTotal
        RomLowNumber
        RomHiNumber
        DateTime
        UserName
        Total
    End Enum

    Public Enum BrickAlignment
        None
        Near
        Center
        Far
    End Enum

    Public Enum ColumnLayout
        DownThenAcross
        AcrossThenDown
    End Enum

    ''' <summary>Inner spacing of a control or band, in the units of its Dpi.</summary>
    Public Structure PaddingInfo
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom : Me.Dpi = dpi
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.New(left, right, top, bottom, 100)
        End Sub
        Public Property All As Integer
            Get
                Return If(Left = Right AndAlso Right = Top AndAlso Top = Bottom, Left, -1)
            End Get
            Set(value As Integer)
                Left = value : Right = value : Top = value : Bottom = value
            End Set
        End Property
    End Structure

    Public Class BrickStringFormat
        Public Sub New(alignment As StringAlignment)
            Me.Alignment = alignment
        End Sub
        Public Sub New(alignment As StringAlignment, lineAlignment As StringAlignment)
            Me.Alignment = alignment : Me.LineAlignment = lineAlignment
        End Sub
        Public Property Alignment As StringAlignment
        Public Property LineAlignment As StringAlignment
    End Class

    ''' <summary>Something placed on a page: a rectangle in hundredths of an inch with background and borders.</summary>
    Public Class Brick
        Public Property Rect As RectangleF
        Public Property BackColor As Color = Color.Transparent
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Single = 1
        Public Property Sides As BorderSide
        Public Property BorderDashStyle As BorderDashStyle

        Friend Overridable Function Clone() As Brick
            Return DirectCast(MemberwiseClone(), Brick)
        End Function

        Friend Overridable Sub Draw(c As Canvas, r As RectangleF, page As Integer, pages As Integer)
            If BackColor.A > 0 Then c.Fill(r, BackColor)
            If Sides <> BorderSide.None Then
                Dim w = Math.Max(BorderWidth, 0.5F), dash = BorderDashStyle <> BorderDashStyle.Solid
                If (Sides And BorderSide.Left) <> 0 Then c.Line(r.Left, r.Top, r.Left, r.Bottom, BorderColor, w, dash)
                If (Sides And BorderSide.Top) <> 0 Then c.Line(r.Left, r.Top, r.Right, r.Top, BorderColor, w, dash)
                If (Sides And BorderSide.Right) <> 0 Then c.Line(r.Right, r.Top, r.Right, r.Bottom, BorderColor, w, dash)
                If (Sides And BorderSide.Bottom) <> 0 Then c.Line(r.Left, r.Bottom, r.Right, r.Bottom, BorderColor, w, dash)
            End If
        End Sub
    End Class

    Public Class VisualBrick
        Inherits Brick
    End Class

    Public Class TextBrick
        Inherits VisualBrick
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Tahoma", 8.25F)
        Public Property ForeColor As Color = Color.Black
        Public Property HorzAlignment As StringAlignment = StringAlignment.Near
        Public Property VertAlignment As StringAlignment = StringAlignment.Near
        Public Property WordWrap As Boolean = True
        Public Property Padding As New Padding(2, 0, 2, 0)

        Friend Overridable Function DisplayText(page As Integer, pages As Integer) As String
            Return Text
        End Function

        Friend Overrides Sub Draw(c As Canvas, r As RectangleF, page As Integer, pages As Integer)
            MyBase.Draw(c, r, page, pages)
            Dim inner As New RectangleF(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical)
            c.Text(DisplayText(page, pages), Font, ForeColor, inner, HorzAlignment, VertAlignment, WordWrap)
        End Sub
    End Class

    ''' <summary>Text with the page number, the page count or the date put in its Format ({0}, {1}).</summary>
    Public Class PageInfoBrick
        Inherits TextBrick
        Public Property PageInfo As PageInfo
        Public Property Format As String = ""
        Public Property AutoWidth As Boolean

        Public Property Alignment As BrickAlignment
            Get
                Return CType(HorzAlignment + 1, BrickAlignment)
            End Get
            Set(value As BrickAlignment)
                HorzAlignment = CType(Math.Max(0, value - 1), StringAlignment)
            End Set
        End Property

        Friend Overrides Function DisplayText(page As Integer, pages As Integer) As String
            Dim f = If(String.IsNullOrEmpty(Format), If(PageInfo = PageInfo.NumberOfTotal, "{0} / {1}", "{0}"), Format)
            Select Case PageInfo
                Case PageInfo.Number, PageInfo.NumberOfTotal, PageInfo.Total
                    Return String.Format(f, If(PageInfo = PageInfo.Total, pages, page), pages)
                Case PageInfo.DateTime
                    Return String.Format(f, Date.Now)
                Case PageInfo.UserName
                    Return String.Format(f, Environment.UserName)
                Case Else
                    Return String.Format(f, "")
            End Select
        End Function
    End Class

    Public Class ImageBrick
        Inherits VisualBrick
        Public Property Image As Image
        Public Property SizeMode As ImageSizeMode = ImageSizeMode.StretchImage

        Friend Overrides Sub Draw(c As Canvas, r As RectangleF, page As Integer, pages As Integer)
            MyBase.Draw(c, r, page, pages)
            If Image Is Nothing Then Return
            Dim w = Image.Width * 100.0F / Math.Max(1, Image.HorizontalResolution), h = Image.Height * 100.0F / Math.Max(1, Image.VerticalResolution)
            Select Case SizeMode
                Case ImageSizeMode.StretchImage, ImageSizeMode.AutoSize
                Case ImageSizeMode.ZoomImage, ImageSizeMode.Squeeze
                    Dim k = Math.Min(r.Width / w, r.Height / h)
                    If SizeMode = ImageSizeMode.Squeeze Then k = Math.Min(k, 1)
                    r = New RectangleF(r.X + (r.Width - w * k) / 2, r.Y + (r.Height - h * k) / 2, w * k, h * k)
                Case ImageSizeMode.CenterImage
                    r = New RectangleF(r.X + (r.Width - w) / 2, r.Y + (r.Height - h) / 2, w, h)
                Case Else
                    r = New RectangleF(r.X, r.Y, Math.Min(w, r.Width), Math.Min(h, r.Height))
            End Select
            c.Picture(Image, r)
        End Sub
    End Class

    ''' <summary>A straight line across its rectangle (horizontal when wider than high).</summary>
    Public Class LineBrick
        Inherits VisualBrick
        Public Property ForeColor As Color = Color.Black
        Public Property LineWidth As Single = 1
        Public Property Vertical As Boolean

        Friend Overrides Sub Draw(c As Canvas, r As RectangleF, page As Integer, pages As Integer)
            MyBase.Draw(c, r, page, pages)
            If Vertical Then
                c.Line(r.X + r.Width / 2, r.Top, r.X + r.Width / 2, r.Bottom, ForeColor, LineWidth, BorderDashStyle <> BorderDashStyle.Solid)
            Else
                c.Line(r.Left, r.Y + r.Height / 2, r.Right, r.Y + r.Height / 2, ForeColor, LineWidth, BorderDashStyle <> BorderDashStyle.Solid)
            End If
        End Sub
    End Class

    Public Delegate Sub CreateAreaEventHandler(sender As Object, e As CreateAreaEventArgs)

    Public Class CreateAreaEventArgs
        Inherits EventArgs
        Public Sub New(graph As BrickGraphics)
            Me.Graph = graph
        End Sub
        Public ReadOnly Property Graph As BrickGraphics
    End Class

    ''' <summary>Collects the bricks that an area handler draws, in coordinates of the area.</summary>
    Public Class BrickGraphics
        Friend ReadOnly Bricks As New List(Of Brick)
        Public Property Font As Font = New Font("Tahoma", 8.25F)
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property BorderColor As Color = Color.Black
        Public Property StringFormat As New BrickStringFormat(StringAlignment.Near)
        Public Property ClientPageSize As SizeF

        Public Function DrawBrick(brick As Brick, rect As RectangleF) As Brick
            Dim b = brick.Clone()
            b.Rect = rect
            Bricks.Add(b)
            Return b
        End Function

        Public Function DrawString(text As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As TextBrick
            Return DirectCast(DrawBrick(NewText(New TextBrick With {.Text = text}, foreColor, sides), rect), TextBrick)
        End Function

        Public Function DrawPageInfo(pageInfo As PageInfo, format As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As PageInfoBrick
            Dim b = DirectCast(NewText(New PageInfoBrick With {.PageInfo = pageInfo, .Format = format}, foreColor, sides), PageInfoBrick)
            b.Rect = rect
            Bricks.Add(b)
            Return b
        End Function

        Private Function NewText(b As TextBrick, foreColor As Color, sides As BorderSide) As TextBrick
            b.Font = Font : b.ForeColor = foreColor : b.BackColor = BackColor : b.Sides = sides : b.BorderColor = BorderColor
            b.HorzAlignment = StringFormat.Alignment : b.VertAlignment = StringFormat.LineAlignment
            Return b
        End Function
    End Class

    ''' <summary>Text of the page header or footer: up to three strings (left, centre, right); "[Image n]" lines show Images(n).</summary>
    Public Class PageArea
        Public ReadOnly Property Content As New List(Of String)
        Public Property Font As Font = New Font("Tahoma", 8.25F)
        Public Property LineAlignment As BrickAlignment = BrickAlignment.Near
    End Class

    Public Class PageHeaderArea
        Inherits PageArea
    End Class

    Public Class PageFooterArea
        Inherits PageArea
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageHeaderArea
        Public ReadOnly Property Footer As New PageFooterArea
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Drawing

    Public Enum DirectionMode
        Horizontal
        ForwardDiagonal
        Vertical
        BackwardDiagonal
    End Enum

    ''' <summary>The text a report prints across its pages.</summary>
    Public Class Watermark
        Public Property Text As String = ""
        Public Property TextDirection As DirectionMode = DirectionMode.ForwardDiagonal
    End Class

End Namespace
