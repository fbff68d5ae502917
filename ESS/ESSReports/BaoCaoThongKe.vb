Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>
    ''' A statistics table over the given rows: the ministry and school, the title and the
    ''' non-empty subtitles, a caption row and a row per data row, numbered (STT) before the given
    ''' columns. Each group field (outer first) prints its label followed by its value
    ''' where its value changes (an empty group field is left out); the summed fields are totalled at the end of each group ("Cộng")
    ''' and of the report ("Tổng cộng"). The rows come sorted by the group fields.
    ''' </summary>
    Public Class BaoCaoThongKe
        Inherits XtraReport

        Public Sub New(ByVal DuLieu As Object, ByVal Giay_ngang As Boolean, ByVal Tieu_de As String(), ByVal Cot As CellReport(), ByVal Tong As String(),
                       Optional ByVal Nhom As String() = Nothing, Optional ByVal Nhan_nhom As String() = Nothing)
            DataSource = DuLieu
            Landscape = Giay_ngang
            Cot = {New CellReport("STT", 40, "", "", TextAlignment.MiddleCenter, "")}.Concat(Cot).ToArray()
            Dim chieu_rong As Single = Cot.Sum(Function(c) c.Width)
            Dim header As New ReportHeaderBand
            Dim y As Single = TieuDe(header, Tieu_de, chieu_rong, 20, New Font("Times New Roman", 11, FontStyle.Bold))
            header.Controls.Add(Bang(New PointFloat(0, y), Cot.Select(Function(c) New XRTableCell With {.Text = c.Caption, .WidthF = c.Width, .TextAlignment = TextAlignment.MiddleCenter})))
            Bands.Add(header)
            Dim groups = If(Nhom, {}).Select(Function(f, g) New With {.Field = f, .Label = Nhan_nhom(g)}).Where(Function(x) x.Field <> "").ToList()
            For Each group In groups
                Dim groupHeader As New GroupHeaderBand
                groupHeader.GroupFields.Add(New GroupField(group.Field))
                groupHeader.Controls.Add(New XRLabel With {.Text = group.Label & "[" & group.Field & "]", .SizeF = New SizeF(chieu_rong, 20), .Font = New Font("Times New Roman", 10, FontStyle.Bold)})
                Bands.Add(groupHeader)
            Next
            Dim detail As New DetailBand
            detail.Controls.Add(Bang(New PointFloat(0, 0), Cot.Select(Function(c) O(c, Nothing, ""))))
            Bands.Add(detail)
            If Tong.Length = 0 Then Return
            For Each group In groups
                Dim groupFooter As New GroupFooterBand
                groupFooter.Controls.Add(Bang(New PointFloat(0, 0), Cot.Select(Function(c, i) O(c, Tong, If(i = 0, "Cộng", ""), SummaryRunning.Group))))
                Bands.Add(groupFooter)
            Next
            Dim footer As New ReportFooterBand
            footer.Controls.Add(Bang(New PointFloat(0, 0), Cot.Select(Function(c, i) O(c, Tong, If(i = 0, "Tổng cộng", ""), SummaryRunning.Report))))
            Bands.Add(footer)
        End Sub

        ''' <summary>A column printing the field, centred (or at the left), as is (or in the composite format).</summary>
        Protected Shared Function Cot(ByVal Caption As String, ByVal Field As String, ByVal Width As Integer, Optional ByVal Trai As Boolean = False,
                                      Optional ByVal Dinh_dang As String = "") As CellReport
            Return New CellReport(Caption, Width, Field, Dinh_dang, If(Trai, TextAlignment.MiddleLeft, TextAlignment.MiddleCenter), "")
        End Function

        ''' <summary>Shows or hides the group headers and footers.</summary>
        Public Sub HienNhom(ByVal Hien As Boolean)
            For Each band In Bands.Where(Function(b) TypeOf b Is GroupHeaderBand OrElse TypeOf b Is GroupFooterBand)
                band.Visible = Hien
            Next
        End Sub

        ''' <summary>
        ''' The cell of a column: in the detail row its field (or the row number); in a total row
        ''' the sum of its field when it is summed, else the given text.
        ''' </summary>
        Private Shared Function O(ByVal c As CellReport, ByVal Tong As String(), ByVal Chu As String, Optional ByVal Running As SummaryRunning = SummaryRunning.None) As XRTableCell
            Dim cell As New XRTableCell With {.WidthF = c.Width, .TextAlignment = c.Alignment}
            If Tong Is Nothing AndAlso c.FieldName = "" Then
                cell.Summary = New XRSummary With {.Func = SummaryFunc.RecordNumber, .Running = SummaryRunning.Report}
            ElseIf Tong Is Nothing OrElse Tong.Contains(c.FieldName, StringComparer.OrdinalIgnoreCase) Then
                cell.DataBindings.Add("Text", Nothing, c.FieldName, c.FormatString)
                If Tong IsNot Nothing Then cell.Summary = New XRSummary With {.Func = SummaryFunc.Sum, .Running = Running}
            Else
                cell.Text = Chu
            End If
            Return cell
        End Function

        Private Shared Function Bang(ByVal Vi_tri As PointFloat, ByVal cells As IEnumerable(Of XRTableCell)) As XRTable
            Dim row As New XRTableRow
            row.Cells.AddRange(cells.ToArray())
            Dim table As New XRTable With {.LocationFloat = Vi_tri}
            table.Rows.Add(row)
            Return table
        End Function
    End Class
End Namespace
