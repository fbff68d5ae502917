Namespace ESSReports
    ''' <summary>The list of students with the place they lodge off campus (lorlaVia_ChonTinhHuyenXa).</summary>
    Public Class rptDanhSachNoiNgoaiTru
        Inherits BaoCaoDonGian

        ''' <param name="Loai">The list's kind; 0, the students off campus, is the one there is.</param>
        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String, ByVal Loai As Integer)
            MyBase.New(DuLieu, {Tieu_de}, {{"STT", "", ""}, {"Mã SV", "Ma_sv", ""}, {"Họ tên", "Ho_ten", ""}, {"Ngày sinh", "Ngay_sinh", "{0:dd/MM/yyyy}"},
                       {"Lớp", "Ten_lop", ""}, {"Địa chỉ", "Dia_chi", ""}, {"Chủ hộ", "Ten_chu_ho", ""}, {"Điện thoại", "Dien_thoai", ""}}, False)
        End Sub
    End Class
End Namespace
