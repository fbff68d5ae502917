Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>
    ''' The school's confirmation, for military service, that a student (a row: Ho_ten, Ma_sv,
    ''' Ngay_sinh, Ten_he, Khoa_hoc, Ten_lop, Ten_khoa, CMND, dia_chi_tt, Trang_thai_hoc) studies
    ''' there.
    ''' </summary>
    Public Class rptSTU_GiayXacNhan_NVQS
        Inherits XtraReport

        Public Sub New()
            ' Each entry becomes one label, in order. Bracketed names such as [Ho_ten] are filled
            ' from the row when printed. Entry 6 is left empty for the birth date bound below.
            Dim lines As String() = {
                ReportModel2.Tieu_de_ten_bo, ReportModel2.Tieu_de_ten_truong,
                "GIẤY XÁC NHẬN", "(Dùng cho sinh viên đăng ký nghĩa vụ quân sự)",
                "Trường xác nhận anh/chị: [Ho_ten]", "Mã sinh viên: [Ma_sv]", "",
                "Số CMND/CCCD: [CMND]", "Địa chỉ thường trú: [dia_chi_tt]",
                "Là sinh viên lớp [Ten_lop], khoa [Ten_khoa], khóa [Khoa_hoc], hệ [Ten_he]",
                "Tình trạng học tập: [Trang_thai_hoc]",
                BaoCaoDonGian.Noi_ngay()}
            Dim detail As New DetailBand
            ' Labels stack 25 units apart, so twelve lines span 0 to 300. The first four entries
            ' are centred and the rest left-aligned.
            For i As Integer = 0 To lines.Length - 1
                Dim label As New XRLabel With {.Text = lines(i), .LocationFloat = New PointFloat(0, i * 25), .SizeF = New SizeF(650, 25),
                                               .TextAlignment = If(i < 4, TextAlignment.MiddleCenter, TextAlignment.MiddleLeft)}
                If i = 2 Then label.Font = New Font("Times New Roman", 14, FontStyle.Bold)
                detail.Controls.Add(label)
            Next
            ' Controls(6) is entry 6 only because labels were added in the order of lines.
            ' Inserting an entry above it would bind the date to the wrong line.
            detail.Controls(6).DataBindings.Add("Text", Nothing, "Ngay_sinh", "Ngày sinh: {0:dd/MM/yyyy}")
            Bands.Add(detail)
        End Sub
    End Class
End Namespace
