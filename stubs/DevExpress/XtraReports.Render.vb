' Stand-in for DevExpress (not to be had here): how an XtraReport prints. CreateDocument walks
' the bands in print order against the report's DataSource and keeps what each prints as lines
' of text (Pages); the preview shows that text, Print and the exports write it to a file.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Partial Public Class XtraReport
        ' The rows and the row being printed, while a document is made.
        Private mRows As List(Of Object)
        Private mIndex As Integer = -1
        Private mCreated As Boolean

        ''' <summary>The printed pages, made by CreateDocument (a report prints as one page).</summary>
        Public ReadOnly Property Pages As New PageList

        Private mPrintedFile As String

        ''' <summary>The file the last Print wrote.</summary>
        Public ReadOnly Property PrintedFile As String
            Get
                Return mPrintedFile
            End Get
        End Property

        ''' <summary>The value of a field (name matched ignoring case) in the row being printed;
        ''' Nothing when not printing or no such field.</summary>
        Public Function GetCurrentColumnValue(ByVal fieldName As String) As Object
            Return RowValue(mIndex, fieldName)
        End Function

        ''' <summary>As GetCurrentColumnValue, for the row after it (Nothing after the last).</summary>
        Public Function GetNextColumnValue(ByVal fieldName As String) As Object
            Return RowValue(mIndex + 1, fieldName)
        End Function

        ''' <summary>Prints the report into Pages, replacing what they held. Bands print in this
        ''' order: top margin, report header, page header, then for each row its group headers
        ''' (where a group starts) and the detail band, the group footers (where a group ends),
        ''' report footer, page footer, bottom margin.</summary>
        Public Sub CreateDocument()
            Pages.Clear()
            Dim page As New Page
            Pages.Add(page)
            PrintBody(page.Lines, True)
            mCreated = True
        End Sub

        ''' <summary>What the report prints: each line's texts joined by " | ", lines by CR LF, a
        ''' dashed line between pages. Makes the document first if it was not made.</summary>
        Public Function RenderedText() As String
            If Not mCreated Then CreateDocument()
            Dim lines As New List(Of String)
            For p = 0 To Pages.Count - 1
                If p > 0 Then lines.Add(New String("-"c, 40))
                lines.AddRange(Pages(p).Lines.Select(Function(line) String.Join(" | ", line)))
            Next
            Return String.Join(vbCrLf, lines)
        End Function

        ''' <summary>A window with the printed text.</summary>
        Public Sub ShowPreview()
            PreviewForm().Show()
        End Sub

        ''' <summary>As ShowPreview, modal.</summary>
        Public Sub ShowPreviewDialog()
            Using form = PreviewForm()
                form.ShowDialog()
            End Using
        End Sub

        ''' <summary>There is no printer: writes the printed text to a new file in the temp folder
        ''' (PrintedFile).</summary>
        Public Sub Print()
            Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Me.GetType().Name & "-" & Date.Now.ToString("yyyyMMdd-HHmmss-fff", CultureInfo.InvariantCulture) & ".txt")
            ExportToText(path)
            mPrintedFile = path
        End Sub

        Public Sub ExportToText(ByVal path As String)
            File.WriteAllText(path, RenderedText(), Encoding.UTF8)
        End Sub

        ''' <summary>Writes an HTML file: a table per page, a table row per printed line.</summary>
        Public Sub ExportToHtml(ByVal path As String)
            If Not mCreated Then CreateDocument()
            Dim html As New StringBuilder
            html.Append("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>")
            html.Append(HtmlText(Me.GetType().Name)).Append("</title></head><body>" & vbCrLf)
            For Each page In Pages
                html.Append("<table border=""1"" cellspacing=""0"">" & vbCrLf)
                For Each line In page.Lines
                    html.Append("<tr>")
                    For Each cell In line
                        html.Append("<td>").Append(HtmlText(cell)).Append("</td>")
                    Next
                    html.Append("</tr>" & vbCrLf)
                Next
                html.Append("</table>" & vbCrLf)
            Next
            html.Append("</body></html>" & vbCrLf)
            File.WriteAllText(path, html.ToString(), Encoding.UTF8)
        End Sub

        Private Shared Function HtmlText(ByVal text As String) As String
            Return text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
        End Function

        Private Function PreviewForm() As Form
            Dim form As New Form With {.Name = "XtraReportPreview", .Text = Me.GetType().Name, .Size = New Size(900, 700), .StartPosition = FormStartPosition.CenterScreen}
            form.Controls.Add(New TextBox With {.Name = "txtPreview", .Multiline = True, .ReadOnly = True, .WordWrap = False,
                              .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10),
                              .Text = RenderedText()})
            Return form
        End Function

        ' ---- Printing --------------------------------------------------------------------------

        ''' <summary>Prints the report's bands into lines; <paramref name="whole"/> False (a
        ''' subreport) leaves out the margins and the page header and footer.</summary>
        Friend Sub PrintBody(ByVal lines As List(Of String()), ByVal whole As Boolean)
            If Not RaiseBeforePrint() Then Return
            Dim headers = Bands.OfType(Of GroupHeaderBand)().ToList()
            Dim footers = Bands.OfType(Of GroupFooterBand)().ToList()
            Dim summaries = SummaryLabels(Bands).Where(Function(label) label.Summary.Running <> SummaryRunning.None).ToList()
            mRows = SortedRows(ReadRows(), headers)
            Try
                mIndex = If(mRows.Count > 0, 0, -1)
                For Each label In summaries
                    ResetSummary(label)
                Next
                If whole Then PrintBands(Of TopMarginBand)(lines)
                PrintBands(Of ReportHeaderBand)(lines)
                If whole Then PrintBands(Of PageHeaderBand)(lines)
                For i = 0 To mRows.Count - 1
                    Dim level = 0
                    If i > 0 Then
                        level = ChangedLevel(headers, i)
                        If level < headers.Count Then
                            mIndex = i - 1
                            PrintFooters(footers, level, headers.Count, lines)
                            For Each label In summaries.Where(Function(s) SummaryLevel(s, headers, footers) >= level)
                                ResetSummary(label)
                            Next
                        End If
                    End If
                    mIndex = i
                    For g = level To headers.Count - 1
                        PrintBand(headers(g), lines)
                    Next
                    For Each label In summaries
                        GatherSummary(label)
                    Next
                    PrintBands(Of DetailBand)(lines)
                Next
                mIndex = mRows.Count - 1
                If mRows.Count > 0 Then PrintFooters(footers, 0, Math.Max(headers.Count, footers.Count), lines)
                PrintBands(Of ReportFooterBand)(lines)
                If whole Then
                    PrintBands(Of PageFooterBand)(lines)
                    PrintBands(Of BottomMarginBand)(lines)
                End If
            Finally
                mRows = Nothing
                mIndex = -1
            End Try
        End Sub

        Private Sub PrintBands(Of T As Band)(ByVal lines As List(Of String()))
            For Each band In Bands.OfType(Of T)()
                PrintBand(band, lines)
            Next
        End Sub

        ''' <summary>Footers of the groups that end, innermost first, down to
        ''' <paramref name="level"/>.</summary>
        Private Sub PrintFooters(ByVal footers As List(Of GroupFooterBand), ByVal level As Integer, ByVal count As Integer, ByVal lines As List(Of String()))
            For g = count - 1 To level Step -1
                If g < footers.Count Then PrintBand(footers(g), lines)
            Next
        End Sub

        Private Sub PrintBand(ByVal band As Band, ByVal lines As List(Of String()))
            If Not band.RaiseBeforePrint() OrElse Not band.Visible Then Return
            lines.AddRange(PrintControls(band.Controls))
        End Sub

        ''' <summary>Loose controls whose tops lie within half the height of a line's first control
        ''' share that line, left to right; a table prints a line per row, a subreport its own
        ''' lines. Lines with nothing printed are left out.</summary>
        Private Function PrintControls(ByVal controls As IEnumerable(Of XRControl)) As List(Of String())
            Dim lines As New List(Of String())
            Dim line As New List(Of KeyValuePair(Of Single, String))
            Dim lineTop As Single = 0
            Dim lineHalf As Single = 0
            For Each c In controls.OrderBy(Function(x) x.LocationFloat.Y).ThenBy(Function(x) x.LocationFloat.X).ToList()
                If TypeOf c Is XRTable OrElse TypeOf c Is XRSubreport Then
                    AddLine(lines, line)
                    lines.AddRange(PrintBlock(c))
                    Continue For
                End If
                Dim text = PrintText(c)
                If text Is Nothing Then Continue For
                If line.Count > 0 AndAlso c.LocationFloat.Y - lineTop >= lineHalf Then AddLine(lines, line)
                If line.Count = 0 Then
                    lineTop = c.LocationFloat.Y
                    lineHalf = Math.Max(c.HeightF / 2, 0.01F)
                End If
                line.Add(New KeyValuePair(Of Single, String)(c.LocationFloat.X, text))
            Next
            AddLine(lines, line)
            Return lines
        End Function

        Private Shared Sub AddLine(ByVal lines As List(Of String()), ByVal line As List(Of KeyValuePair(Of Single, String)))
            If line.Any(Function(cell) cell.Value <> "") Then lines.Add(line.OrderBy(Function(cell) cell.Key).Select(Function(cell) cell.Value).ToArray())
            line.Clear()
        End Sub

        Private Function PrintBlock(ByVal c As XRControl) As List(Of String())
            Dim lines As New List(Of String())
            If Not c.RaiseBeforePrint() OrElse Not c.Visible Then Return lines
            Dim subreport = TryCast(c, XRSubreport)
            If subreport IsNot Nothing Then
                subreport.ReportSource?.PrintBody(lines, False)
                Return lines
            End If
            For Each row In CType(c, XRTable).Rows
                If Not row.RaiseBeforePrint() OrElse Not row.Visible Then Continue For
                Dim cells = row.Cells.Select(Function(cell) If(PrintText(cell), "")).ToArray()
                If cells.Any(Function(cell) cell <> "") Then lines.Add(cells)
            Next
            Return lines
        End Function

        ''' <summary>Sets the control from its bindings and summary, raises its BeforePrint, and
        ''' gives its text with each [Field] replaced by that field of the current row; Nothing
        ''' when it does not print.</summary>
        Private Function PrintText(ByVal c As XRControl) As String
            ApplyBindings(c)
            Dim label = TryCast(c, XRLabel)
            If label IsNot Nothing AndAlso label.Summary IsNot Nothing AndAlso label.Summary.Running <> SummaryRunning.None Then
                label.Text = SummaryText(label)
            End If
            If Not c.RaiseBeforePrint() OrElse Not c.Visible Then Return Nothing
            If TypeOf c Is XRLine Then Return Nothing
            If TypeOf c Is XRPictureBox Then Return If(CType(c, XRPictureBox).Image IsNot Nothing, "[image]", Nothing)
            Dim text = Regex.Replace(If(c.Text, ""), "\[([^\[\]]+)\]",
                                     Function(m)
                                         Dim value As Object = Nothing
                                         If TryField(CurrentRow, m.Groups(1).Value, value) Then Return FormatValue(value, "")
                                         Return m.Value
                                     End Function)
            If TypeOf c Is XRCheckBox Then text = (If(CType(c, XRCheckBox).Checked, "[x] ", "[ ] ") & text).TrimEnd()
            If TypeOf c Is XRTableCell Then
                Dim inner = PrintControls(CType(c, XRTableCell).Controls).Select(Function(line) String.Join(" | ", line))
                text = String.Join(" / ", {text}.Concat(inner).Where(Function(part) part <> ""))
            End If
            Return text
        End Function

        ''' <summary>A property bound twice keeps its first binding.</summary>
        Private Sub ApplyBindings(ByVal c As XRControl)
            If CurrentRow Is Nothing Then Return
            For Each binding In c.DataBindings.GroupBy(Function(b) b.PropertyName.ToLowerInvariant()).Select(Function(g) g.First())
                Dim value As Object = Nothing
                TryField(CurrentRow, binding.DataMember, value)
                Select Case binding.PropertyName.ToLowerInvariant()
                    Case "text"
                        c.Text = FormatValue(value, binding.FormatString)
                    Case "checked"
                        Dim box = TryCast(c, XRCheckBox)
                        If box IsNot Nothing Then box.Checked = ToBoolean(value)
                End Select
            Next
        End Sub

        ' ---- Summaries -------------------------------------------------------------------------

        Private Shared Function SummaryLabels(ByVal controls As IEnumerable(Of XRControl)) As IEnumerable(Of XRLabel)
            Dim found As New List(Of XRLabel)
            For Each c In controls
                Dim label = TryCast(c, XRLabel)
                If label IsNot Nothing AndAlso label.Summary IsNot Nothing Then found.Add(label)
                If TypeOf c Is Band Then found.AddRange(SummaryLabels(CType(c, Band).Controls))
                If TypeOf c Is XRTable Then found.AddRange(SummaryLabels(CType(c, XRTable).Rows))
                If TypeOf c Is XRTableRow Then found.AddRange(SummaryLabels(CType(c, XRTableRow).Cells))
                If TypeOf c Is XRTableCell Then found.AddRange(SummaryLabels(CType(c, XRTableCell).Controls))
            Next
            Return found
        End Function

        ''' <summary>The group level whose start (or that of an outer group) restarts the summary:
        ''' that of its group band, the innermost for other bands; -1 (never) when not running by
        ''' group or there are no groups.</summary>
        Private Shared Function SummaryLevel(ByVal label As XRLabel, ByVal headers As List(Of GroupHeaderBand), ByVal footers As List(Of GroupFooterBand)) As Integer
            If label.Summary.Running <> SummaryRunning.Group OrElse headers.Count = 0 Then Return -1
            Dim c As XRControl = label
            While c IsNot Nothing AndAlso TypeOf c IsNot Band
                c = c.Parent
            End While
            If TypeOf c Is GroupHeaderBand Then Return headers.IndexOf(CType(c, GroupHeaderBand))
            If TypeOf c Is GroupFooterBand Then Return Math.Min(footers.IndexOf(CType(c, GroupFooterBand)), headers.Count - 1)
            Return headers.Count - 1
        End Function

        Private Shared Sub ResetSummary(ByVal label As XRLabel)
            label.Summary.Rows = 0
            label.Summary.Values.Clear()
            label.RaiseSummaryReset()
        End Sub

        Private Sub GatherSummary(ByVal label As XRLabel)
            label.Summary.Rows += 1
            Dim binding = TextBinding(label)
            Dim value As Object = Nothing
            If binding IsNot Nothing AndAlso TryField(CurrentRow, binding.DataMember, value) AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) Then
                label.Summary.Values.Add(value)
            End If
            label.RaiseSummaryRowChanged()
        End Sub

        Private Shared Function TextBinding(ByVal c As XRControl) As XRBinding
            Return c.DataBindings.FirstOrDefault(Function(b) String.Equals(b.PropertyName, "Text", StringComparison.OrdinalIgnoreCase))
        End Function

        Private Shared Function SummaryText(ByVal label As XRLabel) As String
            Dim summary = label.Summary
            Dim binding = TextBinding(label)
            Dim numbers = summary.Values.Select(AddressOf ToDecimal).Where(Function(n) n.HasValue).Select(Function(n) n.Value).ToList()
            Dim sorted = summary.Values.OrderBy(Function(v) v, New ValueComparer()).ToList()
            Dim result As Object = Nothing
            Select Case summary.Func
                Case SummaryFunc.Sum, SummaryFunc.RunningSum
                    If binding IsNot Nothing Then result = numbers.Sum()
                Case SummaryFunc.Avg
                    If numbers.Count > 0 Then result = numbers.Sum() / numbers.Count
                Case SummaryFunc.Count
                    result = If(binding Is Nothing, summary.Rows, summary.Values.Count)
                Case SummaryFunc.Min
                    result = sorted.FirstOrDefault()
                Case SummaryFunc.Max
                    result = sorted.LastOrDefault()
                Case SummaryFunc.RecordNumber
                    result = summary.Rows
            End Select
            If summary.Func = SummaryFunc.Custom Then
                Dim e As New SummaryGetResultEventArgs With {.Result = result}
                label.RaiseSummaryGetResult(e)
                If e.Handled Then result = e.Result
            End If
            Dim format = If(summary.FormatString <> "", summary.FormatString, If(binding?.FormatString, ""))
            Return FormatValue(result, format)
        End Function

        ' ---- Data --------------------------------------------------------------------------------

        Private ReadOnly Property CurrentRow As Object
            Get
                If mRows Is Nothing OrElse mIndex < 0 OrElse mIndex >= mRows.Count Then Return Nothing
                Return mRows(mIndex)
            End Get
        End Property

        Private Function RowValue(ByVal index As Integer, ByVal fieldName As String) As Object
            Dim value As Object = Nothing
            If mRows IsNot Nothing AndAlso index >= 0 AndAlso index < mRows.Count Then TryField(mRows(index), fieldName, value)
            Return value
        End Function

        ''' <summary>The rows to print: those of the DataSource; a single empty row when there is no
        ''' DataSource, so that the detail band prints once.</summary>
        Private Function ReadRows() As List(Of Object)
            Dim source = DataSource
            Dim rows As New List(Of Object)
            If TypeOf source Is DataSet Then
                Dim data = CType(source, DataSet)
                If DataMember <> "" AndAlso data.Tables.Contains(DataMember) Then
                    source = data.Tables(DataMember)
                Else
                    source = If(data.Tables.Count > 0, data.Tables(0), Nothing)
                End If
            End If
            If TypeOf source Is DataTable Then source = CType(source, DataTable).DefaultView
            If TypeOf source Is IListSource Then source = CType(source, IListSource).GetList()
            If source Is Nothing Then
                rows.Add(Nothing)
            ElseIf TypeOf source Is IEnumerable AndAlso TypeOf source IsNot String Then
                rows.AddRange(CType(source, IEnumerable).Cast(Of Object)())
            Else
                rows.Add(source)
            End If
            Return rows
        End Function

        ''' <summary>The rows in a stable order by the group fields, outer groups first.</summary>
        Private Shared Function SortedRows(ByVal rows As List(Of Object), ByVal headers As List(Of GroupHeaderBand)) As List(Of Object)
            Dim fields = headers.SelectMany(Function(h) h.GroupFields).Select(Function(f) f.FieldName).ToList()
            If fields.Count = 0 Then Return rows
            Dim comparer As New ValueComparer()
            Dim ordered = rows.OrderBy(Function(r) FieldOf(r, fields(0)), comparer)
            For Each field In fields.Skip(1)
                Dim name = field
                ordered = ordered.ThenBy(Function(r) FieldOf(r, name), comparer)
            Next
            Return ordered.ToList()
        End Function

        ''' <summary>The outermost group level whose field values differ between row i - 1 and row
        ''' i; headers.Count when no group changes.</summary>
        Private Function ChangedLevel(ByVal headers As List(Of GroupHeaderBand), ByVal i As Integer) As Integer
            For g = 0 To headers.Count - 1
                For Each field In headers(g).GroupFields
                    If Not Equals(FieldOf(mRows(i - 1), field.FieldName), FieldOf(mRows(i), field.FieldName)) Then Return g
                Next
            Next
            Return headers.Count
        End Function

        Private Shared Function FieldOf(ByVal row As Object, ByVal field As String) As Object
            Dim value As Object = Nothing
            TryField(row, field, value)
            Return value
        End Function

        ''' <summary>Reads a field of a row (DataRowView, DataRow, or an object's property), the
        ''' name matched ignoring case (PostgreSQL gives lower-case column names); a name with a
        ''' "Table." prefix is also tried without it.</summary>
        Private Shared Function TryField(ByVal row As Object, ByVal field As String, ByRef value As Object) As Boolean
            value = Nothing
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return False
            Dim names = If(field.Contains("."), {field, field.Substring(field.LastIndexOf("."c) + 1)}, {field})
            Dim view = TryCast(row, DataRowView)
            Dim dataRow = If(view IsNot Nothing, view.Row, TryCast(row, DataRow))
            For Each candidate In names
                If dataRow IsNot Nothing Then
                    Dim columns = dataRow.Table.Columns
                    Dim column = If(columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) c.ColumnName = candidate),
                                    columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) String.Equals(c.ColumnName, candidate, StringComparison.OrdinalIgnoreCase)))
                    If column Is Nothing Then Continue For
                    value = If(view IsNot Nothing, view(column.Ordinal), dataRow(column.Ordinal))
                    Return True
                End If
                Dim prop = TypeDescriptor.GetProperties(row).Find(candidate, True)
                If prop Is Nothing Then Continue For
                value = prop.GetValue(row)
                Return True
            Next
            Return False
        End Function

        Private Shared Function FormatValue(ByVal value As Object, ByVal format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return value.ToString()
            Try
                If format.Contains("{") Then Return String.Format(format, value)
                Return String.Format("{0:" & format & "}", value)
            Catch ex As FormatException
                Return value.ToString()
            End Try
        End Function

        Private Shared Function ToDecimal(ByVal value As Object) As Decimal?
            Dim result As Decimal
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Single, TypeCode.Double
                    Try
                        Return Convert.ToDecimal(value)
                    Catch ex As OverflowException
                        Return Nothing
                    End Try
                Case TypeCode.String
                    If Decimal.TryParse(CStr(value), NumberStyles.Number, CultureInfo.CurrentCulture, result) OrElse
                       Decimal.TryParse(CStr(value), NumberStyles.Number, CultureInfo.InvariantCulture, result) Then Return result
            End Select
            Return Nothing
        End Function

        Private Shared Function ToBoolean(ByVal value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim number = ToDecimal(value)
            If number.HasValue Then Return number.Value <> 0
            Return String.Equals(value.ToString().Trim(), "True", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Orders field values: empty (Nothing, DBNull) first, then by the values' own order
        ''' when both are of one comparable type, else by their text.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xEmpty = x Is Nothing OrElse IsDBNull(x)
                Dim yEmpty = y Is Nothing OrElse IsDBNull(y)
                If xEmpty OrElse yEmpty Then Return If(xEmpty, 0, 1) - If(yEmpty, 0, 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then
                    If TypeOf x Is String Then Return String.Compare(CStr(x), CStr(y), StringComparison.CurrentCulture)
                    Return CType(x, IComparable).CompareTo(y)
                End If
                Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture)
            End Function
        End Class
    End Class
End Namespace
