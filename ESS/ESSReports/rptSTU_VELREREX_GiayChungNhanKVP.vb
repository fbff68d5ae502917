Namespace ESSReports
    ''' <summary>The certificate that a student studies at the school: titles, the student's record, place and date.</summary>
    Public Class rptSTU_VELREREX_GiayChungNhanKVP
        Inherits BaoCaoDonGian

        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String)
            Me.New(DuLieu, Tieu_de1, Tieu_de2, "sinh viên")
        End Sub

        ''' <param name="Nguoi_hoc">What the certificate calls the student.</param>
        Protected Sub New(ByVal DuLieu As DataView, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Nguoi_hoc As String)
            MyBase.New(DuLieu, {Tieu_de1, Tieu_de2}, {{"Họ và tên:", "Ho_ten", ""}, {"Ngày sinh:", "Ngay_sinh", "{0:dd/MM/yyyy}"}, {"Mã số:", "Ma_sv", ""},
                       {"Lớp:", "Ten_lop", ""}, {"Khóa học:", "Nien_khoa", ""}, {"Hệ đào tạo:", "Ten_he", ""}, {"Khoa:", "Ten_khoa", ""},
                       {"Chuyên ngành:", "Chuyen_nganh", ""}}, True, "Hiện là " & Nguoi_hoc & " đang học tại trường.", Noi_ngay())
        End Sub
    End Class
End Namespace
