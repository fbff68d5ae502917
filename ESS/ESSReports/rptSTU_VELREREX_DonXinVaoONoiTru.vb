Namespace ESSReports
    ''' <summary>A student's application to live in the dormitory, filled in from the student's record.</summary>
    Public Class rptSTU_VELREREX_DonXinVaoONoiTru
        Inherits BaoCaoDonGian

        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de1 As String)
            ' Six label-and-field rows from the student's record print under the title and the
            ' fixed addressee line. Then come the request paragraph, Noi_ngay()'s text and the
            ' signer's caption.
            MyBase.New(DuLieu, {Tieu_de1, "Kính gửi: Ban quản lý Ký túc xá"}, {{"Họ và tên:", "Ho_ten", ""}, {"Ngày sinh:", "Ngay_sinh", "{0:dd/MM/yyyy}"},
                       {"Mã số:", "Ma_sv", ""}, {"Lớp:", "Ten_lop", ""}, {"Điện thoại:", "DienThoai_CaNhan", ""}, {"Hộ khẩu thường trú:", "Dia_chi_tt", ""}}, True,
                       "Em làm đơn này xin được vào ở khu nội trú của trường và cam kết chấp hành đúng nội quy Ký túc xá.",
                       Noi_ngay(), "Người làm đơn")
        End Sub
    End Class
End Namespace
