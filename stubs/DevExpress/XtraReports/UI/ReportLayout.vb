' Stand-in for the DevExpress WinForms suite (DevExpress.XtraReports.UI), built on System.Windows.Forms.
' Report layout files (.repx) as plain XML: the report's settings, parameters, calculated fields,
' formatting rules, bands and their controls (position, size, text, font, bindings, summaries, table
' rows and cells). Loading reuses the report's own bands and controls of the same name and type and
' creates the others.

Namespace DevExpress.XtraReports.UI

    Friend NotInheritable Class ReportLayout

        Private Sub New()
        End Sub

        ' The simple values a layout keeps, where the object has them.
        Private Shared ReadOnly Kept As String() = {"Name", "LeftF", "TopF", "WidthF", "HeightF", "Text", "Visible", "TextAlignment", "WordWrap", "Multiline",
            "CanGrow", "CanShrink", "AutoWidth", "Borders", "Format", "PageInfo", "ImageUrl", "NavigateUrl", "BackColor", "Checked", "Level", "DataMember",
            "PageBreak", "PrintAtBottom", "KeepTogether", "FilterString", "Landscape", "PaperKind", "PageWidth", "PageHeight", "ReportUnit", "Version"}

        ''' <summary>
        ''' Writes only the properties named in Kept, plus margins, parameters, calculated fields,
        ''' formatting rules, font, bindings, summaries, group and sort fields and child controls,
        ''' as this stub's own XML with an "XtraReport" root and nested "Control" elements. The real
        ''' DevExpress SaveLayout writes every serializable property in its own layout format, so
        ''' files written here do not match real .repx files.
        ''' </summary>
        Public Shared Sub Save(ByVal report As XtraReport, ByVal fileName As String)
            Dim root = ControlElement(report)
            root.Name = "XtraReport"
            If report.Margins IsNot Nothing Then root.SetAttributeValue("Margins", String.Join(",", report.Margins.Left, report.Margins.Right, report.Margins.Top, report.Margins.Bottom))
            For Each p In report.Parameters
                If p Is Nothing Then Continue For
                root.Add(New Xml.Linq.XElement("Parameter", New Xml.Linq.XAttribute("Name", If(p.Name, "")), New Xml.Linq.XAttribute("Type", If(p.Value Is Nothing, "", p.Value.GetType().FullName)), New Xml.Linq.XAttribute("Value", Convert.ToString(p.Value, Global.System.Globalization.CultureInfo.InvariantCulture))))
            Next
            For Each c In report.CalculatedFields
                If c Is Nothing Then Continue For
                root.Add(New Xml.Linq.XElement("CalculatedField", New Xml.Linq.XAttribute("Name", If(c.Name, "")), New Xml.Linq.XAttribute("Expression", If(c.Expression, "")), New Xml.Linq.XAttribute("DataMember", If(c.DataMember, "")), New Xml.Linq.XAttribute("FieldType", c.FieldType.ToString())))
            Next
            For Each r In AllRules(report)
                root.Add(New Xml.Linq.XElement("FormattingRule", New Xml.Linq.XAttribute("Name", If(r.Name, "")), New Xml.Linq.XAttribute("Condition", If(r.Condition, "")), New Xml.Linq.XAttribute("Visible", r.Formatting.Visible.ToString()), New Xml.Linq.XAttribute("ForeColor", If(r.Formatting.ForeColor.IsEmpty, "", ColorTranslator.ToHtml(r.Formatting.ForeColor)))))
            Next
            For Each b In report.Bands
                If b IsNot Nothing Then root.Add(ControlElement(b))
            Next
            Dim doc As New Xml.Linq.XDocument(New Xml.Linq.XDeclaration("1.0", "utf-8", Nothing), root)
            doc.Save(fileName)
        End Sub

        Private Shared Function AllRules(ByVal report As XtraReport) As List(Of FormattingRule)
            Dim rules As New List(Of FormattingRule)(report.FormattingRuleSheet.Where(Function(r) r IsNot Nothing))
            Dim visit As Action(Of XRControl) = Nothing
            visit = Sub(c As XRControl)
                        Dim l = TryCast(c, XRLabel)
                        If l IsNot Nothing Then rules.AddRange(l.FormattingRules.Where(Function(r) r IsNot Nothing AndAlso Not rules.Contains(r)))
                        For Each child In Children(c)
                            visit(child)
                        Next
                    End Sub
            For Each b In report.Bands
                If b IsNot Nothing Then visit(b)
            Next
            Return rules
        End Function

        Private Shared Function Children(ByVal c As XRControl) As IEnumerable(Of XRControl)
            If TypeOf c Is XRTable Then Return DirectCast(c, XRTable).Rows.Cast(Of XRControl)()
            If TypeOf c Is XRTableRow Then Return DirectCast(c, XRTableRow).Cells.Cast(Of XRControl)()
            If TypeOf c Is XtraReportBase Then Return DirectCast(c, XtraReportBase).Bands.Cast(Of XRControl)().Concat(c.Controls)
            Return c.Controls
        End Function

        Private Shared Function ControlElement(ByVal c As XRControl) As Xml.Linq.XElement
            Dim e As New Xml.Linq.XElement("Control", New Xml.Linq.XAttribute("Type", c.GetType().FullName))
            ' A project's own report class is written as the stand-in type it derives from.
            Dim t = c.GetType()
            While t.Assembly IsNot GetType(XRControl).Assembly
                t = t.BaseType
            End While
            e.SetAttributeValue("Type", t.FullName)
            For Each name In Kept
                Dim p = c.GetType().GetProperty(name)
                If p Is Nothing OrElse Not p.CanRead OrElse Not p.CanWrite Then Continue For
                Dim v = p.GetValue(c, Nothing)
                If v Is Nothing Then Continue For
                If TypeOf v Is Color Then
                    If Not DirectCast(v, Color).IsEmpty Then e.SetAttributeValue(name, ColorTranslator.ToHtml(DirectCast(v, Color)))
                Else
                    e.SetAttributeValue(name, Convert.ToString(v, Global.System.Globalization.CultureInfo.InvariantCulture))
                End If
            Next
            If c.Font IsNot Nothing Then e.SetAttributeValue("Font", String.Format(Global.System.Globalization.CultureInfo.InvariantCulture, "{0};{1};{2}", c.Font.FontFamily.Name, c.Font.Size, c.Font.Style))
            For Each b In c.DataBindings
                If b Is Nothing Then Continue For
                e.Add(New Xml.Linq.XElement("Binding", New Xml.Linq.XAttribute("PropertyName", If(b.PropertyName, "")), New Xml.Linq.XAttribute("DataMember", If(b.DataMember, "")), New Xml.Linq.XAttribute("FormatString", If(b.FormatString, ""))))
            Next
            Dim label = TryCast(c, XRLabel)
            If label IsNot Nothing Then
                If label.Summary IsNot Nothing Then e.Add(New Xml.Linq.XElement("Summary", New Xml.Linq.XAttribute("Running", label.Summary.Running.ToString()), New Xml.Linq.XAttribute("Func", label.Summary.Func.ToString()), New Xml.Linq.XAttribute("FormatString", If(label.Summary.FormatString, ""))))
                For Each r In label.FormattingRules
                    If r IsNot Nothing Then e.Add(New Xml.Linq.XElement("Rule", New Xml.Linq.XAttribute("Name", If(r.Name, ""))))
                Next
            End If
            Dim fields As IEnumerable(Of GroupField) = Nothing
            If TypeOf c Is GroupHeaderBand Then fields = DirectCast(c, GroupHeaderBand).GroupFields
            If TypeOf c Is DetailBand Then fields = DirectCast(c, DetailBand).SortFields
            If fields IsNot Nothing Then
                For Each f In fields
                    If f IsNot Nothing Then e.Add(New Xml.Linq.XElement("GroupField", New Xml.Linq.XAttribute("FieldName", If(f.FieldName, "")), New Xml.Linq.XAttribute("SortOrder", f.SortOrder.ToString())))
                Next
            End If
            Dim subreport = TryCast(c, XRSubreport)
            If subreport IsNot Nothing AndAlso subreport.ReportSource IsNot Nothing Then e.SetAttributeValue("ReportSource", subreport.ReportSource.GetType().AssemblyQualifiedName)
            If Not TypeOf c Is XtraReport Then
                For Each child In Children(c)
                    If child IsNot Nothing Then e.Add(ControlElement(child))
                Next
            End If
            Return e
        End Function

        Public Shared Sub Load(ByVal report As XtraReport, ByVal fileName As String)
            Dim root = Xml.Linq.XDocument.Load(fileName).Root
            Dim existing As New Dictionary(Of String, XRControl)(StringComparer.OrdinalIgnoreCase)
            Dim collect As Action(Of XRControl) = Nothing
            collect = Sub(c As XRControl)
                          If Not String.IsNullOrEmpty(c.Name) AndAlso Not existing.ContainsKey(c.Name) Then existing(c.Name) = c
                          For Each child In Children(c)
                              If child IsNot Nothing Then collect(child)
                          Next
                      End Sub
            For Each b In report.Bands
                If b IsNot Nothing Then collect(b)
            Next

            SetValues(report, root)
            Dim m = CStr(root.Attribute("Margins"))
            If Not String.IsNullOrEmpty(m) Then
                Dim n = m.Split(","c).Select(Function(x) CInt(x)).ToArray()
                report.Margins = New Global.System.Drawing.Printing.Margins(n(0), n(1), n(2), n(3))
            End If
            For Each pe In root.Elements("Parameter")
                Dim p = report.Parameters(CStr(pe.Attribute("Name")))
                If p Is Nothing Then
                    p = New Global.DevExpress.XtraReports.Parameters.Parameter() With {.Name = CStr(pe.Attribute("Name"))}
                    report.Parameters.Add(p)
                End If
                Dim type = Global.System.Type.GetType(CStr(pe.Attribute("Type")))
                Dim text = CStr(pe.Attribute("Value"))
                p.Value = If(type Is Nothing, CObj(text), Convert.ChangeType(text, type, Global.System.Globalization.CultureInfo.InvariantCulture))
            Next
            For Each ce In root.Elements("CalculatedField")
                Dim name = CStr(ce.Attribute("Name"))
                Dim c = report.CalculatedFields.FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.Name = name)
                If c Is Nothing Then
                    c = New CalculatedField() With {.Name = name}
                    report.CalculatedFields.Add(c)
                End If
                c.Expression = CStr(ce.Attribute("Expression"))
                c.DataMember = CStr(ce.Attribute("DataMember"))
                c.FieldType = CType([Enum].Parse(GetType(FieldType), CStr(ce.Attribute("FieldType"))), FieldType)
            Next
            Dim rules As New Dictionary(Of String, FormattingRule)(StringComparer.OrdinalIgnoreCase)
            For Each r In AllRules(report)
                If Not String.IsNullOrEmpty(r.Name) Then rules(r.Name) = r
            Next
            For Each re In root.Elements("FormattingRule")
                Dim name = CStr(re.Attribute("Name"))
                Dim r As FormattingRule = Nothing
                If Not rules.TryGetValue(name, r) Then
                    r = New FormattingRule() With {.Name = name}
                    rules(name) = r
                    report.FormattingRuleSheet.Add(r)
                End If
                r.Condition = CStr(re.Attribute("Condition"))
                r.Formatting.Visible = CType([Enum].Parse(GetType(Global.DevExpress.Utils.DefaultBoolean), CStr(re.Attribute("Visible"))), Global.DevExpress.Utils.DefaultBoolean)
                Dim fc = CStr(re.Attribute("ForeColor"))
                r.Formatting.ForeColor = If(String.IsNullOrEmpty(fc), Color.Empty, ColorTranslator.FromHtml(fc))
            Next

            report.Bands.Clear()
            For Each be In root.Elements("Control")
                Dim band = TryCast(Build(be, existing, rules), Band)
                If band IsNot Nothing Then report.Bands.Add(band)
            Next
        End Sub

        Private Shared Function Build(ByVal e As Xml.Linq.XElement, ByVal existing As Dictionary(Of String, XRControl), ByVal rules As Dictionary(Of String, FormattingRule)) As XRControl
            Dim type = GetType(XRControl).Assembly.GetType(CStr(e.Attribute("Type")))
            If type Is Nothing Then Return Nothing
            Dim name = CStr(e.Attribute("Name"))
            Dim c As XRControl = Nothing
            If Not String.IsNullOrEmpty(name) AndAlso existing.TryGetValue(name, c) AndAlso Not type.IsInstanceOfType(c) Then c = Nothing
            If c Is Nothing Then c = DirectCast(Activator.CreateInstance(type), XRControl)
            SetValues(c, e)
            Dim font = CStr(e.Attribute("Font"))
            If Not String.IsNullOrEmpty(font) Then
                Dim parts = font.Split(";"c)
                c.Font = New Font(parts(0), Single.Parse(parts(1), Global.System.Globalization.CultureInfo.InvariantCulture), CType([Enum].Parse(GetType(FontStyle), parts(2)), FontStyle))
            End If
            c.DataBindings.Clear()
            For Each be In e.Elements("Binding")
                c.DataBindings.Add(New XRBinding(CStr(be.Attribute("PropertyName")), Nothing, CStr(be.Attribute("DataMember")), If(CStr(be.Attribute("FormatString")) = "", Nothing, CStr(be.Attribute("FormatString")))))
            Next
            Dim label = TryCast(c, XRLabel)
            If label IsNot Nothing Then
                Dim se = e.Element("Summary")
                If se IsNot Nothing Then
                    label.Summary = New XRSummary() With {.FormatString = CStr(se.Attribute("FormatString")),
                        .Running = CType([Enum].Parse(GetType(SummaryRunning), CStr(se.Attribute("Running"))), SummaryRunning),
                        .Func = CType([Enum].Parse(GetType(SummaryFunc), CStr(se.Attribute("Func"))), SummaryFunc)}
                End If
                label.FormattingRules.Clear()
                For Each re In e.Elements("Rule")
                    Dim r As FormattingRule = Nothing
                    If rules.TryGetValue(CStr(re.Attribute("Name")), r) Then label.FormattingRules.Add(r)
                Next
            End If
            Dim fields As Global.DevExpress.Utils.DXCollection(Of GroupField) = Nothing
            If TypeOf c Is GroupHeaderBand Then fields = DirectCast(c, GroupHeaderBand).GroupFields
            If TypeOf c Is DetailBand Then fields = DirectCast(c, DetailBand).SortFields
            If fields IsNot Nothing Then
                fields.Clear()
                For Each fe In e.Elements("GroupField")
                    fields.Add(New GroupField(CStr(fe.Attribute("FieldName")), CType([Enum].Parse(GetType(XRColumnSortOrder), CStr(fe.Attribute("SortOrder"))), XRColumnSortOrder)))
                Next
            End If
            Dim subreport = TryCast(c, XRSubreport)
            Dim source = CStr(e.Attribute("ReportSource"))
            If subreport IsNot Nothing AndAlso subreport.ReportSource Is Nothing AndAlso Not String.IsNullOrEmpty(source) Then
                Dim st = Global.System.Type.GetType(source)
                If st IsNot Nothing Then subreport.ReportSource = Activator.CreateInstance(st)
            End If
            Dim kids = e.Elements("Control").Select(Function(x) Build(x, existing, rules)).Where(Function(x) x IsNot Nothing).ToList()
            If TypeOf c Is XRTable Then
                DirectCast(c, XRTable).Rows.Clear()
                DirectCast(c, XRTable).Rows.AddRange(kids.OfType(Of XRTableRow)())
            ElseIf TypeOf c Is XRTableRow Then
                DirectCast(c, XRTableRow).Cells.Clear()
                DirectCast(c, XRTableRow).Cells.AddRange(kids.OfType(Of XRTableCell)())
            ElseIf TypeOf c Is XtraReportBase Then
                DirectCast(c, XtraReportBase).Bands.Clear()
                DirectCast(c, XtraReportBase).Bands.AddRange(kids.OfType(Of Band)())
                c.Controls.Clear()
                c.Controls.AddRange(kids.Where(Function(k) Not TypeOf k Is Band))
            Else
                c.Controls.Clear()
                c.Controls.AddRange(kids)
            End If
            Return c
        End Function

        Private Shared Sub SetValues(ByVal target As Object, ByVal e As Xml.Linq.XElement)
            For Each name In Kept
                Dim a = e.Attribute(name)
                If a Is Nothing Then Continue For
                Dim p = target.GetType().GetProperty(name)
                If p Is Nothing OrElse Not p.CanWrite Then Continue For
                Dim pt = p.PropertyType
                Dim value As Object
                If pt Is GetType(Color) Then
                    value = ColorTranslator.FromHtml(a.Value)
                ElseIf pt.IsEnum Then
                    value = [Enum].Parse(pt, a.Value)
                Else
                    value = Convert.ChangeType(a.Value, pt, Global.System.Globalization.CultureInfo.InvariantCulture)
                End If
                p.SetValue(target, value, Nothing)
            Next
        End Sub

    End Class

End Namespace
