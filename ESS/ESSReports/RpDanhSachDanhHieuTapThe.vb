Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>The classes given an emulation title: class, cohort, programme, faculty, title, reason.</summary>
    Public Class RpDanhSachDanhHieuTapThe
        Inherits XtraReport

        Public Sub New(ByVal DuLieu As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            DataSource = DuLieu
            Dim header As New ReportHeaderBand
            For Each text As String In {ReportModel2.Tieu_de_ten_truong, "DANH SÁCH DANH HIỆU THI ĐUA TẬP THỂ", Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4}
                If text <> "" Then header.Controls.Add(New XRLabel With {.Text = text})
            Next
            Dim captions As New XRTableRow
            Dim cells As New XRTableRow
            For Each c As String() In {({"Lớp", "Ten_lop"}), ({"Khóa", "Khoa_hoc"}), ({"Hệ đào tạo", "Ten_he"}), ({"Khoa", "Ten_khoa"}), ({"Danh hiệu", "Danh_hieu"}), ({"Lý do", "Ly_do"})}
                captions.Cells.Add(New XRTableCell With {.Text = c(0)})
                cells.Cells.Add(New XRTableCell With {.Text = "[" & c(1) & "]"})
            Next
            Dim captionTable As New XRTable
            captionTable.Rows.Add(captions)
            header.Controls.Add(captionTable)
            Dim detail As New DetailBand
            Dim table As New XRTable
            table.Rows.Add(cells)
            detail.Controls.Add(table)
            Bands.Add(header)
            Bands.Add(detail)
        End Sub
    End Class
End Namespace
