' Stand-in for DevExpress (XtraReports library): the printed document (pages of bricks) drawn on screen, on a printer or into a plain PDF file.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace DevExpress.XtraPrinting

    ''' <summary>Where bricks are drawn: a Graphics or a PDF page. Units are hundredths of an inch.</summary>
    Friend MustInherit Class Canvas
        Private Shared ReadOnly measure As Graphics = NewMeasure()

        Private Shared Function NewMeasure() As Graphics
            Dim bmp As New Bitmap(1, 1)
            bmp.SetResolution(100, 100)
            Return Graphics.FromImage(bmp)
        End Function

        Friend Shared Function TextWidth(s As String, f As Font) As Single
            SyncLock measure
                Return measure.MeasureString(s, f, PointF.Empty, StringFormat.GenericTypographic).Width
            End SyncLock
        End Function

        Friend Shared Function LineHeight(f As Font) As Single
            Return f.GetHeight(100)
        End Function

        ''' <summary>The lines a text takes in a given width (broken at words when wrap is on).</summary>
        Friend Shared Function Lines(s As String, f As Font, width As Single, wrap As Boolean) As List(Of String)
            Dim result As New List(Of String)
            For Each para In If(s, "").Replace(vbCrLf, vbLf).Split(ChrW(10))
                If Not wrap OrElse TextWidth(para, f) <= width Then result.Add(para) : Continue For
                Dim line = ""
                For Each word In para.Split(" "c)
                    Dim t = If(line = "", word, line & " " & word)
                    If line <> "" AndAlso TextWidth(t, f) > width Then
                        result.Add(line) : line = word
                    Else
                        line = t
                    End If
                Next
                result.Add(line)
            Next
            Return result
        End Function

        Friend Shared Function TextHeight(s As String, f As Font, width As Single, wrap As Boolean) As Single
            Return Lines(s, f, width, wrap).Count * LineHeight(f)
        End Function

        Friend Sub Text(s As String, f As Font, c As Color, r As RectangleF, h As StringAlignment, v As StringAlignment, wrap As Boolean)
            If String.IsNullOrEmpty(s) Then Return
            Dim ls = Lines(s, f, r.Width, wrap), lh = LineHeight(f)
            Dim y = r.Y
            If v = StringAlignment.Center Then y += (r.Height - ls.Count * lh) / 2
            If v = StringAlignment.Far Then y += r.Height - ls.Count * lh
            For Each l In ls
                Dim x = r.X, w = TextWidth(l, f)
                If h = StringAlignment.Center Then x += (r.Width - w) / 2
                If h = StringAlignment.Far Then x += r.Width - w
                TextLine(l, f, c, x, y, w)
                y += lh
            Next
        End Sub

        Protected MustOverride Sub TextLine(s As String, f As Font, c As Color, x As Single, y As Single, w As Single)
        Friend MustOverride Sub Picture(img As Image, r As RectangleF)
        Friend MustOverride Sub Fill(r As RectangleF, c As Color)
        Friend MustOverride Sub Line(x1 As Single, y1 As Single, x2 As Single, y2 As Single, c As Color, width As Single, dash As Boolean)
    End Class

    Friend Class GdiCanvas
        Inherits Canvas
        Private ReadOnly g As Graphics
        Private ReadOnly scale As Single

        ''' <summary>Draws on a Graphics whose units are hundredths of an inch once scaled by the given factor.</summary>
        Public Sub New(g As Graphics, scale As Single)
            Me.g = g : Me.scale = scale
            If scale <> 1 Then g.ScaleTransform(scale, scale)
        End Sub

        Protected Overrides Sub TextLine(s As String, f As Font, c As Color, x As Single, y As Single, w As Single)
            Using b As New SolidBrush(c), sized As New Font(f.FontFamily, f.SizeInPoints / scale, f.Style, GraphicsUnit.Point)
                g.DrawString(s, sized, b, x, y, StringFormat.GenericTypographic)
            End Using
        End Sub

        Friend Overrides Sub Picture(img As Image, r As RectangleF)
            g.DrawImage(img, r)
        End Sub

        Friend Overrides Sub Fill(r As RectangleF, c As Color)
            Using b As New SolidBrush(c)
                g.FillRectangle(b, r)
            End Using
        End Sub

        Friend Overrides Sub Line(x1 As Single, y1 As Single, x2 As Single, y2 As Single, c As Color, width As Single, dash As Boolean)
            Using p As New Pen(c, width)
                If dash Then p.DashStyle = Drawing2D.DashStyle.Dash
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub
    End Class

    ''' <summary>Writes pages as a plain PDF: Helvetica text, lines, filled rectangles and JPEG images.</summary>
    Friend Class PdfCanvas
        Inherits Canvas
        Private Shared ReadOnly ansi As Encoding = Encoding.GetEncoding(1252)
        Private ReadOnly sb As New StringBuilder
        Private ReadOnly height As Single
        Friend ReadOnly Images As New List(Of Byte())
        Friend ReadOnly ImageSizes As New List(Of Size)

        Public Sub New(pageHeight As Single)
            height = pageHeight
        End Sub

        Friend ReadOnly Property Content As String
            Get
                Return sb.ToString()
            End Get
        End Property

        Private Shared Function N(v As Single) As String
            Return (v * 0.72F).ToString("0.##", Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Rgb(c As Color) As String
            Return String.Join(" ", {c.R, c.G, c.B}.Select(Function(b) (b / 255.0).ToString("0.###", Globalization.CultureInfo.InvariantCulture)))
        End Function

        Protected Overrides Sub TextLine(s As String, f As Font, c As Color, x As Single, y As Single, w As Single)
            Dim font = 1 + If(f.Bold, 1, 0) + If(f.Italic, 2, 0)
            Dim t As New StringBuilder
            For Each b In ansi.GetBytes(s)
                Dim ch = ChrW(b)
                If ch = "("c OrElse ch = ")"c OrElse ch = "\"c Then t.Append("\"c)
                t.Append(ch)
            Next
            Dim size = f.SizeInPoints.ToString("0.##", Globalization.CultureInfo.InvariantCulture)
            sb.AppendLine($"BT {Rgb(c)} rg /F{font} {size} Tf {N(x)} {N(height - y - f.SizeInPoints * 100 / 72 * 0.9F)} Td ({t}) Tj ET")
        End Sub

        Friend Overrides Sub Picture(img As Image, r As RectangleF)
            Using bmp As New Bitmap(img.Width, img.Height), ms As New MemoryStream
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White) : g.DrawImage(img, 0, 0, img.Width, img.Height)
                End Using
                bmp.Save(ms, ImageFormat.Jpeg)
                Images.Add(ms.ToArray()) : ImageSizes.Add(img.Size)
            End Using
            sb.AppendLine($"q {N(r.Width)} 0 0 {N(r.Height)} {N(r.X)} {N(height - r.Bottom)} cm /Im{Images.Count} Do Q")
        End Sub

        Friend Overrides Sub Fill(r As RectangleF, c As Color)
            sb.AppendLine($"{Rgb(c)} rg {N(r.X)} {N(height - r.Bottom)} {N(r.Width)} {N(r.Height)} re f")
        End Sub

        Friend Overrides Sub Line(x1 As Single, y1 As Single, x2 As Single, y2 As Single, c As Color, width As Single, dash As Boolean)
            sb.AppendLine($"{Rgb(c)} RG {N(width)} w {If(dash, "[3] 0 d", "[] 0 d")} {N(x1)} {N(height - y1)} m {N(x2)} {N(height - y2)} l S")
        End Sub

        ''' <summary>Writes the pages to a PDF file.</summary>
        Friend Shared Sub Write(pages As IList(Of DocumentPage), stream As Stream)
            Dim latin = Encoding.GetEncoding(28591)
            Dim body As New MemoryStream
            Dim offsets As New List(Of Long)
            Dim add = Sub(obj As String)
                          offsets.Add(body.Length)
                          Dim b = latin.GetBytes($"{offsets.Count} 0 obj" & vbLf & obj & vbLf & "endobj" & vbLf)
                          body.Write(b, 0, b.Length)
                      End Sub
            Dim header = latin.GetBytes("%PDF-1.4" & vbLf)
            body.Write(header, 0, header.Length)
            Dim kids As New List(Of String), pageObjs As New List(Of Action)
            ' objects 1 catalog, 2 pages, 3-6 fonts; then per page: page, content, images
            Dim nextId = 7
            Dim canvases As New List(Of PdfCanvas)
            For i = 0 To pages.Count - 1
                Dim c As New PdfCanvas(pages(i).Size.Height)
                pages(i).Draw(c, PointF.Empty, i + 1, pages.Count)
                canvases.Add(c)
                kids.Add($"{nextId} 0 R")
                nextId += 2 + c.Images.Count
            Next
            add("<< /Type /Catalog /Pages 2 0 R >>")
            add($"<< /Type /Pages /Kids [{String.Join(" ", kids)}] /Count {pages.Count} >>")
            For Each f In {"Helvetica", "Helvetica-Bold", "Helvetica-Oblique", "Helvetica-BoldOblique"}
                add($"<< /Type /Font /Subtype /Type1 /BaseFont /{f} /Encoding /WinAnsiEncoding >>")
            Next
            For i = 0 To pages.Count - 1
                Dim c = canvases(i), id = offsets.Count + 1, sz = pages(i).Size
                Dim xo = String.Join(" ", Enumerable.Range(1, c.Images.Count).Select(Function(k) $"/Im{k} {id + 1 + k} 0 R"))
                add($"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {N(sz.Width)} {N(sz.Height)}] /Contents {id + 1} 0 R /Resources << /Font << /F1 3 0 R /F2 4 0 R /F3 5 0 R /F4 6 0 R >> /XObject << {xo} >> >> >>")
                Dim content = c.Content
                add($"<< /Length {latin.GetByteCount(content)} >>" & vbLf & "stream" & vbLf & content & "endstream")
                For k = 0 To c.Images.Count - 1
                    Dim data = c.Images(k)
                    add($"<< /Type /XObject /Subtype /Image /Width {c.ImageSizes(k).Width} /Height {c.ImageSizes(k).Height} /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length {data.Length} >>" & vbLf & "stream" & vbLf & latin.GetString(data) & vbLf & "endstream")
                Next
            Next
            Dim xref = body.Length
            Dim tail As New StringBuilder
            tail.Append($"xref" & vbLf & $"0 {offsets.Count + 1}" & vbLf & "0000000000 65535 f " & vbLf)
            For Each o In offsets
                tail.Append(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            tail.Append($"trailer" & vbLf & $"<< /Size {offsets.Count + 1} /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Dim t = latin.GetBytes(tail.ToString())
            body.Write(t, 0, t.Length)
            body.WriteTo(stream)
        End Sub
    End Class

    ''' <summary>One page of a document: its size and the bricks on it.</summary>
    Friend Class DocumentPage
        Friend Size As SizeF
        Friend ReadOnly Bricks As New List(Of Brick)

        Friend Sub Draw(c As Canvas, offset As PointF, page As Integer, pages As Integer)
            For Each b In Bricks
                Dim r = b.Rect
                r.Offset(offset)
                b.Draw(c, r, page, pages)
            Next
        End Sub

        ''' <summary>The page's text, one line per row of bricks, for a plain text view.</summary>
        Friend Function PlainText(page As Integer, pages As Integer) As String
            Dim rows = Bricks.OfType(Of TextBrick).GroupBy(Function(b) CInt(b.Rect.Y)).OrderBy(Function(r) r.Key)
            Return String.Join(vbCrLf, rows.Select(Function(r) String.Join(" | ", r.OrderBy(Function(b) b.Rect.X).Select(Function(b) b.DisplayText(page, pages)).Where(Function(s) s <> ""))))
        End Function
    End Class

    ''' <summary>A run of bricks laid out together (a band or a row), placed on pages one after another.</summary>
    Friend Class DocumentBlock
        Friend Height As Single
        Friend ReadOnly Bricks As New List(Of Brick)
        Friend PageBreakAfter As Boolean
        Friend PageBreakBefore As Boolean

        Friend Sub Add(b As Brick)
            Bricks.Add(b)
            Height = Math.Max(Height, b.Rect.Bottom)
        End Sub
    End Class

    ''' <summary>Makes pages of blocks: each page gets the repeated header and footer blocks in its margins.</summary>
    Friend Class PageBuilder
        Friend PageSize As New SizeF(827, 1169)
        Friend Margins As New Margins(100, 100, 100, 100)
        Friend MarginHeader As DocumentBlock
        Friend MarginFooter As DocumentBlock
        Friend PageHeader As DocumentBlock
        Friend PageFooter As DocumentBlock

        Friend Function Build(blocks As IEnumerable(Of DocumentBlock)) As List(Of DocumentPage)
            Dim pages As New List(Of DocumentPage)
            Dim page As DocumentPage = Nothing, y As Single = 0
            Dim bottom = PageSize.Height - Margins.Bottom - If(PageFooter?.Height, 0)
            Dim top = Margins.Top + If(PageHeader?.Height, 0)
            Dim newPage = Sub()
                              page = New DocumentPage With {.Size = PageSize}
                              pages.Add(page)
                              Place(page, MarginHeader, Margins.Left, 0)
                              Place(page, MarginFooter, Margins.Left, PageSize.Height - Margins.Bottom)
                              Place(page, PageHeader, Margins.Left, Margins.Top)
                              Place(page, PageFooter, Margins.Left, bottom)
                              y = top
                          End Sub
            newPage()
            For Each b In blocks
                If (y + b.Height > bottom OrElse b.PageBreakBefore) AndAlso y > top Then newPage()
                Place(page, b, Margins.Left, y)
                y += b.Height
                If b.PageBreakAfter Then newPage()
            Next
            Return pages
        End Function

        Private Shared Sub Place(page As DocumentPage, b As DocumentBlock, x As Single, y As Single)
            If b Is Nothing Then Return
            For Each br In b.Bricks
                Dim c = br.Clone()
                c.Rect = New RectangleF(br.Rect.X + x, br.Rect.Y + y, br.Rect.Width, br.Rect.Height)
                page.Bricks.Add(c)
            Next
        End Sub
    End Class

    ''' <summary>Holds a built document and shows, prints or exports it.</summary>
    Public Class PrintingSystemBase
        Inherits Component
        Friend Pages As New List(Of DocumentPage)
        Friend Landscape As Boolean

        Public ReadOnly Property PageCount As Integer
            Get
                Return Pages.Count
            End Get
        End Property

        Public Sub ExportToPdf(path As String)
            Using fs = File.Create(path)
                ExportToPdf(fs)
            End Using
        End Sub

        Public Sub ExportToPdf(stream As Stream)
            PdfCanvas.Write(Pages, stream)
        End Sub

        ''' <summary>Saves each page as an image; the second and later pages get their number in the file name.</summary>
        Public Sub ExportToImage(path As String, format As ImageFormat)
            For i = 0 To Pages.Count - 1
                Using bmp = PageImage(i)
                    bmp.Save(If(i = 0, path, IO.Path.ChangeExtension(path, Nothing) & (i + 1) & IO.Path.GetExtension(path)), format)
                End Using
            Next
        End Sub

        Friend Function PageImage(i As Integer) As Bitmap
            Dim p = Pages(i)
            Dim bmp As New Bitmap(CInt(p.Size.Width * 0.96), CInt(p.Size.Height * 0.96))
            bmp.SetResolution(96, 96)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                p.Draw(New GdiCanvas(g, 0.96F), PointF.Empty, i + 1, Pages.Count)
            End Using
            Return bmp
        End Function

        ''' <summary>Sends the pages to the default printer.</summary>
        Public Sub Print()
            Dim i = 0
            Using doc As New PrintDocument
                doc.DefaultPageSettings.Landscape = Landscape
                AddHandler doc.PrintPage, Sub(s, e)
                                              e.Graphics.PageUnit = GraphicsUnit.Display
                                              If i < Pages.Count Then Pages(i).Draw(New GdiCanvas(e.Graphics, 1), PointF.Empty, i + 1, Pages.Count)
                                              i += 1
                                              e.HasMorePages = i < Pages.Count
                                          End Sub
                doc.Print()
            End Using
        End Sub

        Friend Function PreviewForm() As Form
            Return New PreviewForm(Me)
        End Function
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ''' <summary>The preview window: the pages one under another, with print and PDF buttons.</summary>
    Friend Class PreviewForm
        Inherits Form
        Private ReadOnly ps As PrintingSystemBase
        Private ReadOnly view As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
        Private ReadOnly canvas As New PictureBox With {.Location = New Point(10, 10)}

        Public Sub New(ps As PrintingSystemBase)
            Me.ps = ps
            Text = "Visualização de impressão"
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
            Dim bar As New ToolStrip
            bar.Items.Add("Imprimir", Nothing, Sub() ps.Print())
            bar.Items.Add("Exportar PDF", Nothing, AddressOf SavePdf)
            bar.Items.Add("Fechar", Nothing, Sub() Close())
            Dim w = 1, h = 10
            For i = 0 To ps.Pages.Count - 1
                w = Math.Max(w, CInt(ps.Pages(i).Size.Width * 0.96)) : h += CInt(ps.Pages(i).Size.Height * 0.96) + 10
            Next
            Dim bmp As New Bitmap(w, Math.Max(h, 1))
            Using g = Graphics.FromImage(bmp)
                Dim y = 0
                For i = 0 To ps.Pages.Count - 1
                    Using p = ps.PageImage(i)
                        g.DrawImage(p, 0, y, p.Width, p.Height)
                        y += p.Height + 10
                    End Using
                Next
            End Using
            canvas.Image = bmp : canvas.Size = bmp.Size
            view.Controls.Add(canvas)
            Controls.Add(view)
            Controls.Add(bar)
        End Sub

        Private Sub SavePdf()
            Using d As New SaveFileDialog With {.Filter = "PDF|*.pdf"}
                If d.ShowDialog(Me) = DialogResult.OK Then ps.ExportToPdf(d.FileName)
            End Using
        End Sub
    End Class

End Namespace
