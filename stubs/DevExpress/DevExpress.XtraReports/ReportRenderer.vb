' Stand-in for DevExpress (XtraReports library): lays a report out over its rows (headers once, a detail band per row, footers once) into pages.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    Friend Class ReportRenderer
        Private ReadOnly report As XtraReport
        Private ReadOnly k As Single
        Private table As DataTable
        Private rows As New List(Of DataRow)
        Private groupRows As New List(Of DataRow)
        Private ReadOnly ruleRows As New Dictionary(Of FormattingRule, HashSet(Of DataRow))

        Private Sub New(report As XtraReport)
            Me.report = report
            k = 100.0F / If(report.Dpi > 0, report.Dpi, 100)
        End Sub

        Friend Shared Function Render(report As XtraReport) As List(Of DocumentPage)
            Dim r As New ReportRenderer(report)
            Dim paper = Native.PaperSizes.Of(report.PaperKind)
            If report.Landscape Then paper = New SizeF(paper.Height, paper.Width)
            Dim size As New SizeF(If(report.PageWidth > 0, report.PageWidth * r.k, paper.Width), If(report.PageHeight > 0, report.PageHeight * r.k, paper.Height))
            Dim m = report.Margins
            Dim pb As New PageBuilder With {.PageSize = size, .Margins = New Margins(CInt(m.Left * r.k), CInt(m.Right * r.k), CInt(m.Top * r.k), CInt(m.Bottom * r.k))}
            Dim pageHeader As DocumentBlock = Nothing, pageFooter As DocumentBlock = Nothing
            Dim blocks = r.Body(True, pageHeader, pageFooter)
            report.CurrentRow = r.rows.FirstOrDefault()
            pb.MarginHeader = Merge(r.BandBlocks(report.Bands(BandKind.TopMargin)))
            pb.MarginFooter = Merge(r.BandBlocks(report.Bands(BandKind.BottomMargin)))
            pb.PageHeader = pageHeader : pb.PageFooter = pageFooter
            report.CurrentRow = Nothing
            Return pb.Build(blocks)
        End Function

        ''' <summary>The report's content: report header, page header, groups with their detail rows, footers.</summary>
        Private Function Body(pageBands As Boolean, ByRef pageHeader As DocumentBlock, ByRef pageFooter As DocumentBlock) As List(Of DocumentBlock)
            Dim blocks As New List(Of DocumentBlock)
            If Not report.RaiseBeforePrint() Then Return blocks
            LoadData()
            Dim headers = report.Bands.OfType(Of GroupHeaderBand).ToList()
            Dim footers = report.Bands.OfType(Of GroupFooterBand).ToList()
            Dim fields = headers.SelectMany(Function(h) h.GroupFields).ToList()
            If fields.Count > 0 Then
                Dim sorted = rows.OrderBy(Function(x) 0)
                For Each f In fields
                    Dim name = f.FieldName
                    If f.SortOrder = XRColumnSortOrder.Ascending Then sorted = sorted.ThenBy(Function(x) FieldValue(x, name), Comparer(Of Object).Default)
                    If f.SortOrder = XRColumnSortOrder.Descending Then sorted = sorted.ThenByDescending(Function(x) FieldValue(x, name), Comparer(Of Object).Default)
                Next
                rows = sorted.ToList()
            End If
            report.CurrentRow = rows.FirstOrDefault()
            groupRows = rows
            blocks.AddRange(BandBlocks(report.Bands(BandKind.ReportHeader)))
            If pageBands Then
                pageHeader = Merge(BandBlocks(report.Bands(BandKind.PageHeader)))
            Else
                blocks.AddRange(BandBlocks(report.Bands(BandKind.PageHeader)))
            End If
            Dim key = Function(x As DataRow) String.Join(ChrW(1), fields.Select(Function(f) Convert.ToString(FieldValue(x, f.FieldName))))
            Dim detail = report.Bands(BandKind.Detail)
            Dim columns As New List(Of DocumentBlock)
            Dim prev As String = Nothing
            For i = 0 To rows.Count - 1
                Dim row = rows(i)
                If fields.Count > 0 AndAlso key(row) <> prev Then
                    If prev IsNot Nothing Then
                        Flush(blocks, columns, detail)
                        report.CurrentRow = rows(i - 1)
                        For Each f In footers : blocks.AddRange(BandBlocks(f)) : Next
                    End If
                    prev = key(row)
                    groupRows = rows.Where(Function(x) key(x) = prev).ToList()
                    report.CurrentRow = row
                    For Each h In headers : blocks.AddRange(BandBlocks(h)) : Next
                End If
                report.CurrentRow = row
                Dim d = BandBlocks(detail)
                If detail IsNot Nothing AndAlso detail.MultiColumn.Mode <> MultiColumnMode.None AndAlso d.Count > 0 Then
                    columns.Add(d(0)) : d.RemoveAt(0)
                    If columns.Count >= ColumnCount(detail) Then Flush(blocks, columns, detail)
                End If
                blocks.AddRange(d)
            Next
            Flush(blocks, columns, detail)
            report.CurrentRow = rows.LastOrDefault()
            If fields.Count = 0 OrElse rows.Count > 0 Then
                For Each f In footers : blocks.AddRange(BandBlocks(f)) : Next
            End If
            groupRows = rows
            blocks.AddRange(BandBlocks(report.Bands(BandKind.ReportFooter)))
            If pageBands Then
                pageFooter = Merge(BandBlocks(report.Bands(BandKind.PageFooter)))
            Else
                blocks.AddRange(BandBlocks(report.Bands(BandKind.PageFooter)))
            End If
            report.RaiseAfterPrint()
            Return blocks
        End Function

        Private Function ColumnWidth(detail As Band) As Single
            Dim mc = detail.MultiColumn
            Dim content = (If(report.PageWidth > 0, report.PageWidth, 827 / k) - report.Margins.Left - report.Margins.Right) * k
            If mc.Mode = MultiColumnMode.UseColumnWidth AndAlso mc.ColumnWidth > 0 Then Return mc.ColumnWidth * k
            Return (content - mc.ColumnSpacing * k * (ColumnCount(detail) - 1)) / ColumnCount(detail)
        End Function

        Private Function ColumnCount(detail As Band) As Integer
            Dim mc = detail.MultiColumn
            If mc.Mode = MultiColumnMode.UseColumnCount Then Return Math.Max(1, mc.ColumnCount)
            Dim content = (If(report.PageWidth > 0, report.PageWidth, 827 / k) - report.Margins.Left - report.Margins.Right) * k
            Return Math.Max(1, CInt(Math.Floor((content + mc.ColumnSpacing * k) / (mc.ColumnWidth * k + mc.ColumnSpacing * k + 0.01F))))
        End Function

        ''' <summary>Puts the detail blocks of a multi-column band side by side, across then down.</summary>
        Private Sub Flush(blocks As List(Of DocumentBlock), columns As List(Of DocumentBlock), detail As Band)
            If columns.Count = 0 Then Return
            Dim b As New DocumentBlock, w = ColumnWidth(detail) + detail.MultiColumn.ColumnSpacing * k
            For i = 0 To columns.Count - 1
                For Each br In columns(i).Bricks
                    br.Rect = New RectangleF(br.Rect.X + i * w, br.Rect.Y, br.Rect.Width, br.Rect.Height)
                    b.Add(br)
                Next
                b.Height = Math.Max(b.Height, columns(i).Height)
            Next
            blocks.Add(b)
            columns.Clear()
        End Sub

        Private Shared Function Merge(blocks As List(Of DocumentBlock)) As DocumentBlock
            If blocks.Count = 0 Then Return Nothing
            Dim m As New DocumentBlock, y As Single = 0
            For Each b In blocks
                For Each br In b.Bricks
                    br.Rect = New RectangleF(br.Rect.X, br.Rect.Y + y, br.Rect.Width, br.Rect.Height)
                    m.Add(br)
                Next
                y += b.Height
            Next
            m.Height = y
            Return m
        End Function

        ''' <summary>A band's block, followed by the blocks of the subreports it holds.</summary>
        Private Function BandBlocks(band As Band) As List(Of DocumentBlock)
            Dim result As New List(Of DocumentBlock)
            If band Is Nothing OrElse Not band.Visible OrElse Not band.RaiseBeforePrint() OrElse Not band.Visible Then Return result
            Dim b As New DocumentBlock With {.Height = band.HeightF * k}
            b.PageBreakBefore = band.PageBreak = PageBreak.BeforeBand
            b.PageBreakAfter = band.PageBreak = PageBreak.AfterBand
            Dim after As New List(Of DocumentBlock)
            LayControls(band.Controls, b, after, 0, 0)
            band.RaiseAfterPrint()
            result.Add(b)
            result.AddRange(after)
            Return result
        End Function

        Private Sub LayControls(controls As IEnumerable(Of XRControl), b As DocumentBlock, after As List(Of DocumentBlock), x0 As Single, y0 As Single)
            Dim grown As New List(Of Tuple(Of Single, Single))
            For Each c In controls.OrderBy(Function(x) x.LocationFloat.Y).ToList()
                If Not c.Visible Then Continue For
                Bind(c)
                If Not c.RaiseBeforePrint() OrElse Not c.Visible OrElse Not RulesVisible(c) Then Continue For
                Dim top = y0 + c.LocationFloat.Y * k
                Dim shift = grown.Where(Function(g) g.Item1 <= top + 0.5F).Select(Function(g) g.Item2).DefaultIfEmpty(0).Max()
                Dim r As New RectangleF(x0 + c.LocationFloat.X * k, top + shift, c.WidthF * k, c.HeightF * k)
                Dim h = Place(c, r, b, after)
                If h > r.Height OrElse shift > 0 Then grown.Add(Tuple.Create(top + r.Height, shift + Math.Max(0, h - r.Height)))
                c.RaiseAfterPrint()
            Next
        End Sub

        ''' <summary>Puts the bricks of one control; returns the height it took.</summary>
        Private Function Place(c As XRControl, r As RectangleF, b As DocumentBlock, after As List(Of DocumentBlock)) As Single
            Select Case True
                Case TypeOf c Is XRSubreport
                    Dim src = DirectCast(c, XRSubreport).ReportSource
                    If src Is Nothing Then Return r.Height
                    Dim inner As New ReportRenderer(src)
                    Dim ph As DocumentBlock = Nothing, pf As DocumentBlock = Nothing
                    For Each sb In inner.Body(False, ph, pf)
                        For Each br In sb.Bricks
                            br.Rect = New RectangleF(br.Rect.X + r.X, br.Rect.Y, br.Rect.Width, br.Rect.Height)
                        Next
                        after.Add(sb)
                    Next
                    Return r.Height
                Case TypeOf c Is XRTable
                    Dim t = DirectCast(c, XRTable)
                    b.Add(Decorate(New Brick, c, r))
                    Dim rws = t.Rows.Where(Function(x) x.Visible).ToList()
                    Dim total = rws.Sum(Function(x) If(x.Weight > 0, x.Weight, 1)), y = r.Y
                    For Each row In rws
                        Dim rh = If(r.Height > 0, CSng(r.Height * If(row.Weight > 0, row.Weight, 1) / total), If(row.HeightF > 0, row.HeightF * k, 25))
                        PlaceRow(row, New RectangleF(r.X, y, r.Width, rh), b, after)
                        y += rh
                    Next
                    Return y - r.Y
                Case TypeOf c Is XRPanel
                    b.Add(Decorate(New Brick, c, r))
                    LayControls(c.Controls, b, after, r.X, r.Y)
                    Return r.Height
                Case TypeOf c Is XRLine
                    Dim l = DirectCast(c, XRLine)
                    b.Add(Decorate(New LineBrick With {.ForeColor = c.ForeColor, .LineWidth = l.LineWidth, .Vertical = l.LineDirection = LineDirection.Vertical}, c, r))
                Case TypeOf c Is XRShape
                    b.Add(Decorate(New Brick With {.Sides = BorderSide.All, .BackColor = DirectCast(c, XRShape).FillColor}, c, r))
                Case TypeOf c Is XRPictureBox
                    Dim p = DirectCast(c, XRPictureBox)
                    Dim img = p.Image
                    If img Is Nothing AndAlso p.ImageUrl <> "" AndAlso IO.File.Exists(p.ImageUrl) Then img = Image.FromFile(p.ImageUrl)
                    b.Add(Decorate(New ImageBrick With {.Image = img, .SizeMode = p.Sizing}, c, r))
                Case TypeOf c Is XRPageInfo
                    Dim p = DirectCast(c, XRPageInfo)
                    b.Add(Decorate(TextOf(New PageInfoBrick With {.PageInfo = p.PageInfo, .Format = p.Format}, c), c, r))
                Case TypeOf c Is XRBarCode
                    Dim bc = DirectCast(c, XRBarCode)
                    b.Add(Decorate(TextOf(New BarCodeBrick With {.Symbology = bc.Symbology, .ShowText = bc.ShowText}, c), c, r))
                Case Else
                    Dim t = TextOf(New TextBrick, c)
                    If TypeOf c Is XRCheckBox Then t.Text = If(DirectCast(c, XRCheckBox).Checked, "[X] ", "[ ] ") & t.Text
                    If c.CanGrow Then
                        Dim need = Canvas.TextHeight(t.Text, t.Font, r.Width - t.Padding.Horizontal, t.WordWrap) + t.Padding.Vertical
                        If need > r.Height Then r.Height = need
                    End If
                    b.Add(Decorate(t, c, r))
            End Select
            Return r.Height
        End Function

        Private Sub PlaceRow(row As XRTableRow, r As RectangleF, b As DocumentBlock, after As List(Of DocumentBlock))
            Dim cells = row.Cells.ToList()
            Dim fixedW = cells.Where(Function(c) c.Weight <= 0 AndAlso c.WidthF > 0).Sum(Function(c) c.WidthF * k)
            Dim weights = cells.Where(Function(c) c.Weight > 0 OrElse c.WidthF <= 0).Sum(Function(c) If(c.Weight > 0, c.Weight, 1))
            Dim x = r.X
            For Each cell In cells
                Dim w = If(cell.Weight <= 0 AndAlso cell.WidthF > 0, cell.WidthF * k, CSng(Math.Max(0, r.Width - fixedW) * If(cell.Weight > 0, cell.Weight, 1) / Math.Max(weights, 1)))
                Bind(cell)
                If cell.RaiseBeforePrint() AndAlso cell.Visible AndAlso RulesVisible(cell) Then
                    Dim cr As New RectangleF(x, r.Y, w, r.Height)
                    If cell.Controls.Count > 0 Then
                        b.Add(Decorate(New Brick, cell, cr))
                        LayControls(cell.Controls, b, after, cr.X, cr.Y)
                    Else
                        b.Add(Decorate(TextOf(New TextBrick, cell), cell, cr))
                    End If
                    cell.RaiseAfterPrint()
                End If
                x += w
            Next
        End Sub

        ''' <summary>Text, font, colours and alignment of a control (its matching formatting rules applied).</summary>
        Private Function TextOf(t As TextBrick, c As XRControl) As TextBrick
            t.Text = c.Text
            t.Font = c.Font : t.ForeColor = c.ForeColor
            t.WordWrap = c.WordWrap OrElse c.Multiline
            Dim p = c.Padding, pk = 100.0F / If(p.Dpi > 0, p.Dpi, 100)
            t.Padding = New Padding(CInt(p.Left * pk), CInt(p.Top * pk), CInt(p.Right * pk), CInt(p.Bottom * pk))
            Dim align = c.TextAlignment
            For Each rule In c.FormattingRules.Where(AddressOf Holds)
                If Not rule.Formatting.ForeColor.IsEmpty Then t.ForeColor = rule.Formatting.ForeColor
                If rule.Formatting.Font IsNot Nothing Then t.Font = rule.Formatting.Font
                If rule.Formatting.TextAlignment.HasValue Then align = rule.Formatting.TextAlignment.Value
            Next
            Dim a = CInt(align)
            t.HorzAlignment = If((a And (2 Or 32 Or 512)) <> 0, StringAlignment.Center, If((a And (4 Or 64 Or 1024)) <> 0, StringAlignment.Far, StringAlignment.Near))
            t.VertAlignment = If(a < 16, StringAlignment.Near, If(a < 256, StringAlignment.Center, StringAlignment.Far))
            Return t
        End Function

        Private Function Decorate(br As Brick, c As XRControl, r As RectangleF) As Brick
            br.Rect = r
            If br.BackColor = Color.Transparent Then br.BackColor = c.BackColor
            For Each rule In c.FormattingRules.Where(AddressOf Holds)
                If Not rule.Formatting.BackColor.IsEmpty Then br.BackColor = rule.Formatting.BackColor
            Next
            If br.Sides = BorderSide.None Then br.Sides = c.Borders
            br.BorderColor = c.BorderColor : br.BorderWidth = c.BorderWidth : br.BorderDashStyle = c.BorderDashStyle
            Return br
        End Function

        Private Function RulesVisible(c As XRControl) As Boolean
            Return Not c.FormattingRules.Where(AddressOf Holds).Any(Function(r) r.Formatting.Visible = DevExpress.Utils.DefaultBoolean.False)
        End Function

        Private Function Holds(rule As FormattingRule) As Boolean
            If report.CurrentRow Is Nothing OrElse rule.Condition = "" Then Return False
            Dim set_ As HashSet(Of DataRow) = Nothing
            If Not ruleRows.TryGetValue(rule, set_) Then
                Try
                    set_ = New HashSet(Of DataRow)(table.Select(Criteria(rule.Condition)))
                Catch
                    set_ = New HashSet(Of DataRow)
                End Try
                ruleRows(rule) = set_
            End If
            Return set_.Contains(report.CurrentRow)
        End Function

        ''' <summary>Puts the values of the current row (or of a parameter) into the bound properties.</summary>
        Private Sub Bind(c As XRControl)
            For Each b In c.DataBindings
                Dim v = BindingValue(b)
                Select Case b.PropertyName.ToLowerInvariant()
                    Case "text"
                        Dim lbl = TryCast(c, XRLabel), fmt = b.FormatString
                        If lbl IsNot Nothing AndAlso lbl.Summary.Running <> SummaryRunning.None Then
                            v = Summary(lbl.Summary, b)
                            If lbl.Summary.FormatString <> "" Then fmt = lbl.Summary.FormatString
                        End If
                        c.Text = FormatValue(v, fmt, If(lbl?.NullValueText, ""))
                    Case "checkstate", "checked"
                        Dim cb = TryCast(c, XRCheckBox)
                        If cb IsNot Nothing Then cb.Checked = Not (v Is Nothing OrElse IsDBNull(v)) AndAlso CBool(v)
                    Case "image"
                        Dim p = TryCast(c, XRPictureBox)
                        If p IsNot Nothing Then p.Image = TryCast(v, Image)
                    Case "imageurl"
                        Dim p = TryCast(c, XRPictureBox)
                        If p IsNot Nothing Then p.ImageUrl = Convert.ToString(v)
                    Case "tag"
                        c.Tag = v
                End Select
            Next
        End Sub

        Private Function BindingValue(b As XRBinding) As Object
            Dim p = TryCast(b.DataSource, Parameter)
            If p IsNot Nothing Then Return p.Value
            If b.DataMember.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then Return report.Parameters(b.DataMember.Substring(11))?.Value
            Return FieldValue(report.CurrentRow, b.DataMember)
        End Function

        Private Function Summary(s As XRSummary, b As XRBinding) As Object
            Dim vals = If(s.Running = SummaryRunning.Group, groupRows, rows).Select(Function(r) FieldValue(r, b.DataMember)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
            If s.Func = SummaryFunc.Count Then Return vals.Count
            Dim nums = vals.Where(Function(v) IsNumeric(v)).Select(Function(v) CDec(v)).ToList()
            If nums.Count = 0 Then Return If(s.Func = SummaryFunc.Sum, 0D, Nothing)
            Select Case s.Func
                Case SummaryFunc.Avg : Return nums.Average()
                Case SummaryFunc.Min : Return nums.Min()
                Case SummaryFunc.Max : Return nums.Max()
                Case Else : Return nums.Sum()
            End Select
        End Function

        Private Function FieldValue(row As DataRow, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            If row.Table.Columns.Contains(field) Then Return row(field)
            Dim name = field.Substring(field.LastIndexOf("."c) + 1)
            Return If(row.Table.Columns.Contains(name), row(name), Nothing)
        End Function

        Friend Shared Function FormatValue(v As Object, fmt As String, nullText As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return nullText
            If String.IsNullOrEmpty(fmt) Then Return Convert.ToString(v)
            Try
                Return String.Format(If(fmt.Contains("{"), fmt, "{0:" & fmt & "}"), v)
            Catch ex As FormatException
                Return Convert.ToString(v)
            End Try
        End Function

        ''' <summary>The report's rows as a table, its calculated fields added as expression columns.</summary>
        Private Sub LoadData()
            Dim src = DataOf(report.DataSource, report.DataMember)
            If src Is Nothing Then
                src = New DataTable
                src.Rows.Add(src.NewRow())
            End If
            table = If(report.CalculatedFields.Count > 0, src.Copy(), src)
            Dim pending = report.CalculatedFields.Where(Function(f) f.Name <> "" AndAlso Not table.Columns.Contains(f.Name)).ToList()
            For pass = 0 To pending.Count
                For Each f In pending.ToList()
                    Try
                        table.Columns.Add(f.Name, TypeOf_(f.FieldType), Criteria(f.Expression))
                        pending.Remove(f)
                    Catch
                        If table.Columns.Contains(f.Name) Then table.Columns.Remove(f.Name)
                    End Try
                Next
            Next
            For Each f In pending
                table.Columns.Add(f.Name, TypeOf_(f.FieldType))
            Next
            rows = table.Rows.Cast(Of DataRow).ToList()
        End Sub

        Private Shared Function TypeOf_(t As FieldType) As Type
            Select Case t
                Case FieldType.String : Return GetType(String)
                Case FieldType.DateTime : Return GetType(Date)
                Case FieldType.Boolean : Return GetType(Boolean)
                Case FieldType.Int16, FieldType.Int32, FieldType.Byte : Return GetType(Integer)
                Case FieldType.Decimal : Return GetType(Decimal)
                Case FieldType.Double, FieldType.Float : Return GetType(Double)
                Case Else : Return GetType(Object)
            End Select
        End Function

        ''' <summary>An expression of the report put in the form a DataColumn expression takes.</summary>
        Private Function Criteria(e As String) As String
            Dim s = Regex.Replace(e, "\[\]\.(Sum|Count|Avg|Min|Max)\(", "$1(", RegexOptions.IgnoreCase)
            s = s.Replace("==", "=").Replace("!=", "<>")
            Return Regex.Replace(s, "\[Parameters\.(\w+)\]", Function(m) Literal(report.Parameters(m.Groups(1).Value)?.Value))
        End Function

        Private Shared Function Literal(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
            If TypeOf v Is String Then Return "'" & v.ToString().Replace("'", "''") & "'"
            If TypeOf v Is Date Then Return "#" & CDate(v).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is Boolean Then Return If(CBool(v), "true", "false")
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The rows of a data source: a table, a view, a data set member, a binding source or a list of objects.</summary>
        Friend Shared Function DataOf(source As Object, member As String) As DataTable
            Select Case True
                Case source Is Nothing : Return Nothing
                Case TypeOf source Is DataTable : Return DirectCast(source, DataTable)
                Case TypeOf source Is DataView : Return DirectCast(source, DataView).ToTable()
                Case TypeOf source Is DataSet
                    Dim ds = DirectCast(source, DataSet), name = If(member, "").Split("."c)(0)
                    Return If(ds.Tables.Contains(name), ds.Tables(name), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
                Case TypeOf source Is BindingSource
                    Dim bs = DirectCast(source, BindingSource)
                    Return If(DataOf(bs.DataSource, bs.DataMember), ListTable(bs.List))
                Case TypeOf source Is IListSource : Return DataOf(DirectCast(source, IListSource).GetList(), member)
                Case TypeOf source Is IEnumerable AndAlso Not TypeOf source Is String : Return ListTable(DirectCast(source, IEnumerable))
                Case Else : Return ListTable({source})
            End Select
        End Function

        Private Shared Function ListTable(items As IEnumerable) As DataTable
            Dim t As New DataTable
            For Each item In items
                Dim view = TryCast(item, DataRowView)
                If view IsNot Nothing Then Return view.DataView.ToTable()
                Dim props = TypeDescriptor.GetProperties(item)
                If t.Columns.Count = 0 Then
                    For Each p As PropertyDescriptor In props
                        t.Columns.Add(p.Name, GetType(Object))
                    Next
                End If
                t.Rows.Add(t.Columns.Cast(Of DataColumn).Select(Function(c) If(props(c.ColumnName)?.GetValue(item), DBNull.Value)).ToArray())
            Next
            Return t
        End Function
    End Class

End Namespace
