' Stand-in for DevExpress (XtraReports library): printing links (component, composite), PrintTool and the printable interface's use.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraPrinting

    ''' <summary>Builds a document from its areas: the marginal header and footer on every page, the report header once, then the detail.</summary>
    Public Class LinkBase
        Inherits Component
        Private _ps As PrintingSystemBase
        Public Event CreateMarginalHeaderArea As CreateAreaEventHandler
        Public Event CreateMarginalFooterArea As CreateAreaEventHandler
        Public Event CreateReportHeaderArea As CreateAreaEventHandler
        Public Event CreateDetailArea As CreateAreaEventHandler

        Public Sub New()
        End Sub
        Public Sub New(ps As PrintingSystemBase)
            _ps = ps
        End Sub

        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Landscape As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public Property PageHeaderFooter As Object = New PageHeaderFooter

        Public Property PrintingSystemBase As PrintingSystemBase
            Get
                If _ps Is Nothing Then _ps = New PrintingSystem
                Return _ps
            End Get
            Set(value As PrintingSystemBase)
                _ps = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                Return PrintingSystemBase
            End Get
        End Property

        Friend ReadOnly Property PageSize As SizeF
            Get
                Dim s = PaperSizes.Of(PaperKind)
                Return If(Landscape, New SizeF(s.Height, s.Width), s)
            End Get
        End Property

        Public Sub CreateDocument()
            Dim pb As New PageBuilder With {.PageSize = PageSize, .Margins = Margins}
            Dim width = pb.PageSize.Width - Margins.Left - Margins.Right
            pb.MarginHeader = MarginBlock(True, width)
            pb.MarginFooter = MarginBlock(False, width)
            Dim blocks As New List(Of DocumentBlock)
            AddBlocks(blocks, width)
            PrintingSystemBase.Pages = pb.Build(blocks)
            PrintingSystemBase.Landscape = Landscape
        End Sub

        Public Sub CreateDocument(ps As PrintingSystemBase)
            PrintingSystemBase = ps
            CreateDocument()
        End Sub

        ''' <summary>The blocks of this link's content: its report header area, then its detail.</summary>
        Friend Overridable Sub AddBlocks(blocks As List(Of DocumentBlock), width As Single)
            blocks.Add(Area(CreateReportHeaderAreaEvent, width, 0))
            blocks.Add(Area(CreateDetailAreaEvent, width, 0))
        End Sub

        Friend Function Area(handler As CreateAreaEventHandler, width As Single, height As Single) As DocumentBlock
            Dim g As New BrickGraphics With {.ClientPageSize = New SizeF(width, height)}
            If handler IsNot Nothing Then handler(Me, New CreateAreaEventArgs(g))
            Dim b As New DocumentBlock With {.Height = height}
            For Each br In g.Bricks
                If br.Rect.Width <= 0 Then br.Rect = New RectangleF(br.Rect.X, br.Rect.Y, width, br.Rect.Height)
                b.Add(br)
            Next
            Return b
        End Function

        Private Function MarginBlock(header As Boolean, width As Single) As DocumentBlock
            Dim height = If(header, Margins.Top, Margins.Bottom)
            Dim b = Area(If(header, CreateMarginalHeaderAreaEvent, CreateMarginalFooterAreaEvent), width, height)
            b.Height = height
            Dim phf = TryCast(PageHeaderFooter, PageHeaderFooter)
            If phf Is Nothing Then Return b
            Dim pa As PageArea = If(header, CType(phf.Header, PageArea), phf.Footer)
            For i = 0 To Math.Min(2, pa.Content.Count - 1)
                AddContent(b, pa, pa.Content(i), i, width, height)
            Next
            Return b
        End Function

        ''' <summary>One of the three strings of a page header or footer, its "[Image n]" lines drawn as images.</summary>
        Private Sub AddContent(b As DocumentBlock, area As PageArea, text As String, column As Integer, width As Single, height As Single)
            If String.IsNullOrEmpty(text) Then Return
            Dim items As New List(Of Brick), y As Single = 0
            Dim align = CType(column, StringAlignment)
            For Each line In text.Replace(vbCrLf, vbLf).Split(ChrW(10))
                Dim m = System.Text.RegularExpressions.Regex.Match(line, "^\[Image (\d+)\]$")
                If m.Success Then
                    Dim n = CInt(m.Groups(1).Value)
                    If n < Images.Count Then
                        Dim img = Images(n), w = img.Width * 100.0F / 96, h = img.Height * 100.0F / 96
                        Dim x = If(column = 0, 0, If(column = 1, (width - w) / 2, width - w))
                        items.Add(New ImageBrick With {.Image = img, .Rect = New RectangleF(x, y, w, h)})
                        y += h
                    End If
                Else
                    Dim h = Canvas.LineHeight(area.Font)
                    items.Add(New TextBrick With {.Text = line, .Font = area.Font, .HorzAlignment = align, .WordWrap = False, .Rect = New RectangleF(0, y, width, h)})
                    y += h
                End If
            Next
            Dim top = If(area.LineAlignment = BrickAlignment.Far, height - y, If(area.LineAlignment = BrickAlignment.Center, (height - y) / 2, 0))
            For Each br In items
                br.Rect = New RectangleF(br.Rect.X, br.Rect.Y + Math.Max(0, top), br.Rect.Width, br.Rect.Height)
                b.Bricks.Add(br)
            Next
        End Sub
    End Class

    Public Class Link
        Inherits LinkBase
        Public Sub New()
        End Sub
        Public Sub New(ps As PrintingSystemBase)
            MyBase.New(ps)
        End Sub
    End Class

    ''' <summary>Prints a component: a chart as its picture, a grid as its rows, any other control as it looks on screen.</summary>
    Public Class PrintableComponentLink
        Inherits Link
        Public Sub New()
        End Sub
        Public Sub New(ps As PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public Property Component As IComponent

        Friend Overrides Sub AddBlocks(blocks As List(Of DocumentBlock), width As Single)
            MyBase.AddBlocks(blocks, width)
            blocks.AddRange(ComponentPrinter.Blocks(Component, width))
        End Sub
    End Class

    ''' <summary>Shows or prints a built document.</summary>
    Public Class PrintTool
        Implements IDisposable
        Public Sub New(ps As PrintingSystemBase)
            PrintingSystem = ps
        End Sub

        Public Property PrintingSystem As PrintingSystemBase

        Protected Overridable Sub Prepare()
        End Sub

        Public Sub ShowPreview()
            Prepare()
            PrintingSystem.PreviewForm().Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Prepare()
            Using f = PrintingSystem.PreviewForm()
                f.ShowDialog()
            End Using
        End Sub

        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub

        Public Sub Print()
            Prepare()
            PrintingSystem.Print()
        End Sub

        Public Sub Print(printerName As String)
            Print()
        End Sub

        Public Function PrintDialog() As Boolean?
            Prepare()
            Using d As New PrintDialog With {.UseEXDialog = True}
                If d.ShowDialog() <> DialogResult.OK Then Return False
            End Using
            PrintingSystem.Print()
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPrintingLinks

    ''' <summary>Several links printed one after another in one document.</summary>
    Public Class CompositeLink
        Inherits DevExpress.XtraPrinting.Link
        Public Sub New()
        End Sub
        Public Sub New(ps As DevExpress.XtraPrinting.PrintingSystemBase)
            MyBase.New(ps)
        End Sub

        Public ReadOnly Property Links As New List(Of DevExpress.XtraPrinting.LinkBase)

        Friend Overrides Sub AddBlocks(blocks As List(Of DevExpress.XtraPrinting.DocumentBlock), width As Single)
            MyBase.AddBlocks(blocks, width)
            For Each l In Links
                l.AddBlocks(blocks, width)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Native

    Friend Module PaperSizes
        ''' <summary>Paper size in hundredths of an inch.</summary>
        Function [Of](kind As PaperKind) As SizeF
            Select Case kind
                Case PaperKind.Letter : Return New SizeF(850, 1100)
                Case PaperKind.Legal : Return New SizeF(850, 1400)
                Case PaperKind.A5 : Return New SizeF(583, 827)
                Case PaperKind.A3 : Return New SizeF(1169, 1654)
                Case Else : Return New SizeF(827, 1169)
            End Select
        End Function
    End Module

    ''' <summary>The blocks a printable component gives a link.</summary>
    Friend Module ComponentPrinter
        Function Blocks(component As Object, width As Single) As List(Of DocumentBlock)
            Dim result As New List(Of DocumentBlock)
            Dim chart = TryCast(component, DevExpress.XtraCharts.ChartControl)
            If chart IsNot Nothing Then
                result.Add(ImageBlock(chart.PrintImage(), width, chart.OptionsPrint.SizeMode <> DevExpress.XtraCharts.Printing.PrintSizeMode.None))
                Return result
            End If
            Dim rows = TableRows(component)
            If rows IsNot Nothing Then Return TableBlocks(rows, width)
            Dim c = TryCast(component, Control)
            If c IsNot Nothing AndAlso c.Width > 0 AndAlso c.Height > 0 Then
                Dim bmp As New Bitmap(c.Width, c.Height)
                c.DrawToBitmap(bmp, New Rectangle(Point.Empty, c.Size))
                result.Add(ImageBlock(bmp, width, False))
            End If
            Return result
        End Function

        ''' <summary>The captions and cell texts of a grid's view or of a pivot grid (Nothing for other components).</summary>
        Private Function TableRows(component As Object) As List(Of String())
            Dim grid = TryCast(component, DevExpress.XtraGrid.GridControl)
            Dim view = TryCast(grid?.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If view IsNot Nothing Then
                Dim cols = view.VisibleColumns
                Dim rows As New List(Of String()) From {cols.Select(Function(c) If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption)).ToArray()}
                For h = 0 To view.DataRowCount - 1
                    Dim handle = h
                    rows.Add(cols.Select(Function(c) view.GetRowCellDisplayText(handle, c)).ToArray())
                Next
                Return rows
            End If
            Dim dgv = TryCast(component, DataGridView)
            If dgv Is Nothing Then Return Nothing
            Dim visible = dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).ToList()
            Dim result As New List(Of String()) From {visible.Select(Function(c) c.HeaderText).ToArray()}
            For Each r As DataGridViewRow In dgv.Rows
                If Not r.IsNewRow Then result.Add(visible.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)).ToArray())
            Next
            Return result
        End Function

        Private Function ImageBlock(img As Image, width As Single, stretch As Boolean) As DocumentBlock
            Dim w = img.Width * 100.0F / 96, h = img.Height * 100.0F / 96
            If stretch OrElse w > width Then h = h * width / w : w = width
            Dim b As New DocumentBlock
            b.Add(New ImageBrick With {.Image = img, .Rect = New RectangleF(0, 0, w, h)})
            Return b
        End Function

        ''' <summary>A table of text: the first row is the header, in bold; one block per row.</summary>
        Function TableBlocks(rows As List(Of String()), width As Single) As List(Of DocumentBlock)
            Dim result As New List(Of DocumentBlock)
            If rows.Count = 0 Then Return result
            Dim cols = rows.Max(Function(r) r.Length), f As New Font("Tahoma", 8), bold As New Font("Tahoma", 8, FontStyle.Bold)
            If cols = 0 Then Return result
            Dim cw = width / cols
            For i = 0 To rows.Count - 1
                Dim b As New DocumentBlock, font = If(i = 0, bold, f)
                Dim h = Enumerable.Range(0, rows(i).Length).Select(Function(k) Canvas.TextHeight(rows(i)(k), font, cw - 4, True)).DefaultIfEmpty(0).Max() + 4
                For k = 0 To rows(i).Length - 1
                    b.Add(New TextBrick With {.Text = rows(i)(k), .Font = font, .Sides = BorderSide.All, .BorderColor = Color.Gray, .Rect = New RectangleF(k * cw, 0, cw, h)})
                Next
                result.Add(b)
            Next
            Return result
        End Function
    End Module

End Namespace
