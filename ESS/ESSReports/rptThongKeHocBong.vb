Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>
    ''' The scholarship statistics (lorlaVia_XetHocBongBanMoi): a landscape list report over the
    ''' rows with the two titles, one column per "Caption|Field|Format" (no field: the row number).
    ''' </summary>
    Public MustInherit Class rptThongKeHocBong
        Inherits Garvilin_Report_WELLERIO

        Protected Sub New(ByVal rows As Object, ByVal columns As IEnumerable(Of String), ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(Cot(rows, columns.Select(Function(c) (c & "||").Split("|"c)).
                               Select(Function(p) New CellReport(p(0), If(p(1) = "", 30, 70), p(1), p(2), TextAlignment.MiddleCenter, "")).ToArray()),
                       PaperKind.A4, True, New Margins(30, 30, 30, 30), 20, Title1, Title2, "", "", "", "", "", "", "", "", False, 12, 10, "")
        End Sub
    End Class

    ''' <summary>The students proposed for a fund, faculty layout.</summary>
    Public Class rptThongKeHocBong_DanhSach_MauKhoa
        Inherits rptThongKeHocBong

        Public Sub New(ByVal dt As DataTable, ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(dt, {"STT", "Mã SV|Ma_sv", "Họ và tên|Ho_ten", "Ngày sinh|Ngay_sinh|{0:dd/MM/yyyy}", "Lớp|Ten_lop", "TBCHT|TBCHT",
                            "TBCRL|TBCRL", "Xếp loại|Ten_xep_loai", "Số tiền|HB_HT|{0:#,##0}"}, Title1, Title2)
        End Sub
    End Class

    ''' <summary>Per class: size, places, a count per classification (T + ID_xep_loai_HB) and the places awarded.</summary>
    Public Class rptThongKeHocBong_TongHop_MauKhoa
        Inherits rptThongKeHocBong

        Public Sub New(ByVal dv As DataView, ByVal dtPhanLoai As DataTable, ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(dv, {"STT", "Lớp|Ten_lop", "Sĩ số|Si_so", "Số suất|So_xuat"}.Concat(
                       dtPhanLoai.Rows.Cast(Of DataRow).Select(Function(r) r("Ten_xep_loai").ToString() & "|T" & r("ID_xep_loai_HB").ToString())).Concat(
                       {"Số suất đạt|So_suat_dat"}), Title1, Title2)
        End Sub
    End Class

    ''' <summary>The students awarded a fund, school layout, with their bank accounts and decisions; the total at the end.</summary>
    Public Class rptThongKeHocBong_DanhSach_MauTruong
        Inherits rptThongKeHocBong

        Public Sub New(ByVal dt As DataTable, ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(dt, {"STT", "Mã SV|Ma_sv", "Họ và tên|Ho_ten", "Ngày sinh|Ngay_sinh|{0:dd/MM/yyyy}", "Lớp|Ten_lop", "TBCHT|TBCHT", "TBCRL|TBCRL",
                            "Xếp loại|Ten_xep_loai", "Số tiền|HB_HT|{0:#,##0}", "Số tài khoản|So_tai_khoan", "Chi nhánh|Chi_nhanh", "Số QĐ|So_qd",
                            "Ngày QĐ|Ngay_qd|{0:dd/MM/yyyy}"}, Title1, Title2)
            Dim footer As New ReportFooterBand
            Dim y As Single = 0
            For Each field In {"Tong_tien|Tổng cộng: {0:#,##0}", "Sotien_chu|", "Tong_SV|"}
                Dim label As New XRLabel With {.LocationFloat = New PointFloat(0, y), .SizeF = New SizeF(700, 20)}
                label.DataBindings.Add("Text", Nothing, field.Split("|"c)(0), field.Split("|"c)(1))
                footer.Controls.Add(label)
                y += 20
            Next
            Bands.Add(footer)
        End Sub
    End Class

    ''' <summary>The talent fund per class: size, places and the students at each level.</summary>
    Public Class rptThongKeHocBong_TongHop_TaiNang_MauTruong
        Inherits rptThongKeHocBong

        Public Sub New(ByVal dv As DataView, ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(dv, {"STT", "Lớp|Ten_lop", "Sĩ số|Si_so", "Số suất|So_xuat", "Mức 1|Muc1", "Mức 2|Muc2", "Mức 3|Muc3", "Số suất đạt|So_suat_dat"}, Title1, Title2)
        End Sub
    End Class

    ''' <summary>An incentive fund per faculty and programme: size, places, the students at each grade and the rate of places awarded.</summary>
    Public Class rptThongKeHocBong_TongHop_KKHT_MauTruong
        Inherits rptThongKeHocBong

        Public Sub New(ByVal dv As DataView, ByVal Title1 As String, ByVal Title2 As String)
            MyBase.New(dv, {"STT", "Khoa|Ten_khoa", "Hệ|Ten_he", "Sĩ số|Si_so", "Số suất|So_xuat", "Xuất sắc|Xuatsac", "Giỏi|Gioi", "Khá|Kha",
                            "Số suất đạt|So_suat_dat", "Tỷ lệ đạt|Ty_le_dat"}, Title1, Title2)
        End Sub
    End Class
End Namespace
