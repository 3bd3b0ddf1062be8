' Stand-in for DevExpress (XtraReports library): bar code symbologies and the XRBarCode control, drawn as plain bars (not meant to be scanned).
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode

Namespace DevExpress.XtraPrinting.BarCode

    Public Enum BarCodeOrientation
        Normal
        UpsideDown
        RotateLeft
        RotateRight
    End Enum

    Public Enum QRCodeCompactionMode
        AlphaNumeric
        [Byte]
        Numeric
    End Enum

    Public Enum QRCodeVersion
        AutoVersion
        Version1
        Version2
        Version3
        Version4
        Version5
        Version6
        Version7
        Version8
        Version9
        Version10
    End Enum

    Public Enum QRCodeErrorCorrectionLevel
        L
        M
        Q
        H
    End Enum

    Public Enum CodabarStartStopPair
        None
        AT
        BN
        CK
        DE
    End Enum

    Public MustInherit Class BarCodeGeneratorBase
        Public Property CalcCheckSum As Boolean = True
        ''' <summary>Draws the code of the text into the rectangle.</summary>
        Friend Overridable Sub Draw(c As Canvas, text As String, r As RectangleF)
            Dim bits As New List(Of Boolean)
            For Each b In System.Text.Encoding.UTF8.GetBytes(If(text, ""))
                For i = 7 To 0 Step -1
                    bits.Add((b >> i And 1) = 1)
                Next
            Next
            If bits.Count = 0 Then Return
            Dim w = r.Width / (bits.Count * 2 + 4)
            For i = 0 To bits.Count - 1
                c.Fill(New RectangleF(r.X + (2 + i * 2) * w, r.Y, If(bits(i), w * 1.6F, w * 0.8F), r.Height), Color.Black)
            Next
        End Sub
    End Class

    Public Class QRCodeGenerator
        Inherits BarCodeGeneratorBase
        Public Property CompactionMode As QRCodeCompactionMode
        Public Property Version As QRCodeVersion
        Public Property ErrorCorrectionLevel As QRCodeErrorCorrectionLevel

        ''' <summary>A square of modules filled from the text's bytes, with the three corner marks.</summary>
        Friend Overrides Sub Draw(c As Canvas, text As String, r As RectangleF)
            Dim data = System.Text.Encoding.UTF8.GetBytes(If(text, ""))
            Dim n = Math.Max(21, 17 + 4 * Math.Max(CInt(Version), CInt(Math.Ceiling(Math.Sqrt(data.Length * 8 + 200) / 4))))
            Dim side = Math.Min(r.Width, r.Height), m = side / n
            Dim x0 = r.X + (r.Width - side) / 2, y0 = r.Y + (r.Height - side) / 2
            Dim seed = 17
            For y = 0 To n - 1
                For x = 0 To n - 1
                    Dim finder = (x < 7 AndAlso y < 7) OrElse (x >= n - 7 AndAlso y < 7) OrElse (x < 7 AndAlso y >= n - 7)
                    Dim dark As Boolean
                    If finder Then
                        Dim fx = If(x >= n - 7, x - (n - 7), x), fy = If(y >= n - 7, y - (n - 7), y)
                        dark = fx = 0 OrElse fy = 0 OrElse fx = 6 OrElse fy = 6 OrElse (fx >= 2 AndAlso fx <= 4 AndAlso fy >= 2 AndAlso fy <= 4)
                    Else
                        seed = (seed * 31 + If(data.Length = 0, 0, data((y * n + x) Mod data.Length)) + x) And &HFFFF
                        dark = (seed And 4) <> 0
                    End If
                    If dark Then c.Fill(New RectangleF(x0 + x * m, y0 + y * m, m, m), Color.Black)
                Next
            Next
        End Sub
    End Class

    Public Class Interleaved2of5Generator
        Inherits BarCodeGeneratorBase
        Public Property WideNarrowRatio As Single = 3
    End Class

    Public Class EAN13Generator
        Inherits BarCodeGeneratorBase
    End Class

    Public Class EAN8Generator
        Inherits BarCodeGeneratorBase
    End Class

    Public Class Code128Generator
        Inherits BarCodeGeneratorBase
    End Class

    Public Class CodabarGenerator
        Inherits BarCodeGeneratorBase
        Public Property StartStopPair As CodabarStartStopPair
        Public Property WideNarrowRatio As Single = 3
    End Class

End Namespace

Namespace DevExpress.XtraPrinting

    Public Class BarCodeBrick
        Inherits TextBrick
        Public Property Symbology As BarCodeGeneratorBase = New Code128Generator
        Public Property ShowText As Boolean = True

        Friend Overrides Sub Draw(c As Canvas, r As RectangleF, page As Integer, pages As Integer)
            Dim textHeight = If(ShowText, Canvas.LineHeight(Font), 0)
            Brick_Draw(c, r)
            Symbology.Draw(c, Text, New RectangleF(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical - textHeight))
            If ShowText Then c.Text(Text, Font, ForeColor, New RectangleF(r.X, r.Bottom - textHeight, r.Width, textHeight), StringAlignment.Center, StringAlignment.Near, False)
        End Sub

        Private Sub Brick_Draw(c As Canvas, r As RectangleF)
            If BackColor.A > 0 Then c.Fill(r, BackColor)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Class XRBarCode
        Inherits XRControl
        Public Property Symbology As BarCodeGeneratorBase = New Code128Generator
        Public Property ShowText As Boolean = True
        Public Property AutoModule As Boolean
        Public Property [Module] As Single = 2
        Public Property BarCodeOrientation As BarCodeOrientation
        Public Property Alignment As TextAlignment = TextAlignment.TopLeft
    End Class

End Namespace
