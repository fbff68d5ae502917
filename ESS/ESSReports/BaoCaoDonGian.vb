Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>
    ''' The plain shape of a report over rows: the ministry and the school, the non-empty titles;
    ''' the fields Cot (caption, field, format; an empty field numbers the rows) of each row as a
    ''' list (a caption row, then a line a row) or, with Doc, as a form (a line a field); then the
    ''' lines Cuoi.
    ''' </summary>
    Public MustInherit Class BaoCaoDonGian
        Inherits XtraReport

        Protected Sub New(ByVal DuLieu As Object, ByVal Tieu_de As String(), ByVal Cot As String(,), ByVal Doc As Boolean, ByVal ParamArray Cuoi As String())
            DataSource = DuLieu
            Dim header As New ReportHeaderBand
            Dim y As Single = TieuDe(header, Tieu_de, 700, 25)
            Dim captions As New XRTableRow
            Dim cells As New XRTableRow
            Dim table As New XRTable
            For i As Integer = 0 To Cot.GetLength(0) - 1
                Dim cell As New XRTableCell
                If Cot(i, 1) = "" Then
                    cell.Summary = New XRSummary With {.Func = SummaryFunc.RecordNumber, .Running = SummaryRunning.Report}
                Else
                    cell.DataBindings.Add("Text", Nothing, Cot(i, 1), Cot(i, 2))
                End If
                If Doc Then
                    Dim row As New XRTableRow
                    row.Cells.Add(New XRTableCell With {.Text = Cot(i, 0)})
                    row.Cells.Add(cell)
                    table.Rows.Add(row)
                Else
                    captions.Cells.Add(New XRTableCell With {.Text = Cot(i, 0)})
                    cells.Cells.Add(cell)
                End If
            Next
            If Not Doc Then
                Dim captionTable As New XRTable With {.LocationFloat = New PointFloat(0, y)}
                captionTable.Rows.Add(captions)
                header.Controls.Add(captionTable)
                table.Rows.Add(cells)
            End If
            Dim detail As New DetailBand
            detail.Controls.Add(table)
            Dim footer As New ReportFooterBand
            y = 0
            For Each text As String In Cuoi
                footer.Controls.Add(New XRLabel With {.Text = text, .LocationFloat = New PointFloat(0, y), .SizeF = New SizeF(700, 25)})
                y += 25
            Next
            Bands.Add(header)
            Bands.Add(detail)
            Bands.Add(footer)
        End Sub

        ''' <summary>The place of signing and today's date.</summary>
        Protected Friend Shared Function Noi_ngay() As String
            Return ReportModel2.Tieu_de_noi_ki & ", ngày " & Today.Day & " tháng " & Today.Month & " năm " & Today.Year
        End Function
    End Class
End Namespace
