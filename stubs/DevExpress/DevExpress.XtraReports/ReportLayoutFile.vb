' Stand-in for DevExpress (XtraReports library): report layout files (.repx) as plain XML of bands, controls and bindings.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection
Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.XtraReports.UI

    Friend Module ReportLayoutFile
        Private ReadOnly simple As Type() = {GetType(String), GetType(Single), GetType(Integer), GetType(Boolean), GetType(Double), GetType(Color), GetType(Font), GetType(PointFloat), GetType(SizeF)}

        Sub Save(report As XtraReport, path As String)
            Dim root = Element(report)
            root.Add(New XAttribute("Margins", String.Join(";", report.Margins.Left, report.Margins.Right, report.Margins.Top, report.Margins.Bottom)))
            For Each p In report.Parameters
                root.Add(New XElement("Parameter", New XAttribute("Name", p.Name), New XAttribute("ValueType", p.Type.FullName), New XAttribute("Value", Convert.ToString(p.Value, CultureInfo.InvariantCulture))))
            Next
            root.Save(path)
        End Sub

        Private Function Element(o As Object) As XElement
            Dim e As New XElement(o.GetType().Name, New XAttribute("Type", o.GetType().FullName))
            Dim fresh = Activator.CreateInstance(o.GetType())
            For Each p In Props(o.GetType())
                Dim v = p.GetValue(o), d = p.GetValue(fresh)
                If v IsNot Nothing AndAlso Not v.Equals(d) Then e.Add(New XAttribute(p.Name, ToText(v)))
            Next
            Dim c = TryCast(o, XRControl)
            If c IsNot Nothing Then
                For Each b In c.DataBindings
                    If TypeOf b.DataSource Is Parameters.Parameter Then
                        e.Add(New XElement("Binding", New XAttribute("Property", b.PropertyName), New XAttribute("Parameter", DirectCast(b.DataSource, Parameters.Parameter).Name), New XAttribute("Format", If(b.FormatString, ""))))
                    Else
                        e.Add(New XElement("Binding", New XAttribute("Property", b.PropertyName), New XAttribute("Member", If(b.DataMember, "")), New XAttribute("Format", If(b.FormatString, ""))))
                    End If
                Next
                Dim children As IEnumerable = If(TypeOf o Is XtraReport, DirectCast(o, XtraReport).Bands, If(TypeOf o Is XRTable, DirectCast(o, XRTable).Rows, If(TypeOf o Is XRTableRow, DirectCast(o, XRTableRow).Cells, CType(c.Controls, IEnumerable))))
                For Each child In children
                    e.Add(Element(child))
                Next
            End If
            Return e
        End Function

        Private Function Props(t As Type) As IEnumerable(Of PropertyInfo)
            Return t.GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso (p.PropertyType.IsEnum OrElse simple.Contains(p.PropertyType)) AndAlso p.Name <> "Width" AndAlso p.Name <> "Height" AndAlso p.Name <> "WidthF" AndAlso p.Name <> "HeightF")
        End Function

        Private Function ToText(v As Object) As String
            If TypeOf v Is Color Then Return DirectCast(v, Color).ToArgb().ToString(CultureInfo.InvariantCulture)
            If TypeOf v Is Font Then Return TypeDescriptor.GetConverter(GetType(Font)).ConvertToInvariantString(v)
            If TypeOf v Is PointFloat Then Return String.Format(CultureInfo.InvariantCulture, "{0};{1}", DirectCast(v, PointFloat).X, DirectCast(v, PointFloat).Y)
            If TypeOf v Is SizeF Then Return String.Format(CultureInfo.InvariantCulture, "{0};{1}", DirectCast(v, SizeF).Width, DirectCast(v, SizeF).Height)
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Function FromText(s As String, t As Type) As Object
            If t.IsEnum Then Return [Enum].Parse(t, s)
            If t Is GetType(Color) Then Return Color.FromArgb(Integer.Parse(s, CultureInfo.InvariantCulture))
            If t Is GetType(Font) Then Return TypeDescriptor.GetConverter(GetType(Font)).ConvertFromInvariantString(s)
            If t IsNot GetType(PointFloat) AndAlso t IsNot GetType(SizeF) Then Return Convert.ChangeType(s, t, CultureInfo.InvariantCulture)
            Dim n = s.Split(";"c).Select(Function(x) Single.Parse(x, CultureInfo.InvariantCulture)).ToArray()
            Return If(t Is GetType(SizeF), CObj(New SizeF(n(0), n(1))), New PointFloat(n(0), n(1)))
        End Function

        Sub Load(report As XtraReport, path As String)
            Dim root = XElement.Load(path)
            For Each p In root.Elements("Parameter")
                Dim par = report.Parameters(p.@Name)
                If par Is Nothing Then
                    par = New Parameters.Parameter With {.Name = p.@Name, .Type = If(Type.GetType(p.@ValueType), GetType(String))}
                    report.Parameters.Add(par)
                End If
                par.Value = FromText(p.@Value, par.Type)
            Next
            report.Bands.Clear()
            Apply(report, root)
            Dim m = root.Attribute("Margins")?.Value.Split(";"c)
            If m IsNot Nothing Then report.Margins = New System.Drawing.Printing.Margins(CInt(m(0)), CInt(m(1)), CInt(m(2)), CInt(m(3)))
        End Sub

        Private Sub Apply(o As Object, e As XElement)
            For Each p In Props(o.GetType())
                Dim a = e.Attribute(p.Name)
                If a IsNot Nothing Then p.SetValue(o, FromText(a.Value, p.PropertyType))
            Next
            Dim c = TryCast(o, XRControl)
            If c Is Nothing Then Return
            Dim report = TryCast(c.Report, XtraReport)
            For Each b In e.Elements("Binding")
                If b.Attribute("Parameter") IsNot Nothing Then
                    c.DataBindings.Add(New XRBinding(report?.Parameters(b.@Parameter), b.@Property, b.@Format))
                Else
                    c.DataBindings.Add(New XRBinding(b.@Property, Nothing, b.@Member, b.@Format))
                End If
            Next
            For Each child In e.Elements().Where(Function(x) x.Attribute("Type") IsNot Nothing)
                Dim item = Activator.CreateInstance(GetType(XRControl).Assembly.GetType(child.@Type, True))
                Select Case True
                    Case TypeOf item Is Band : DirectCast(o, XtraReport).Bands.Add(DirectCast(item, Band))
                    Case TypeOf item Is XRTableRow : DirectCast(o, XRTable).Rows.Add(DirectCast(item, XRTableRow))
                    Case TypeOf item Is XRTableCell AndAlso TypeOf o Is XRTableRow : DirectCast(o, XRTableRow).Cells.Add(DirectCast(item, XRTableCell))
                    Case Else : c.Controls.Add(DirectCast(item, XRControl))
                End Select
                Apply(item, child)
            Next
        End Sub
    End Module

End Namespace
