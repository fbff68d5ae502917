Namespace ESSReports
    ''' <summary>The record of handing a room over to its residents (lorlaVia_DanhSachSinhVienKTX).</summary>
    Public Class rptBienBanBanGiaoPhong
        Inherits BaoCaoDonGian

        ''' <summary>
        ''' The given text follows "BIÊN BẢN " and forms the only title line.
        ''' </summary>
        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String)
            ' The "STT" entry has an empty field, so the base numbers the residents. Doc False
            ' gives a caption row, then one line per resident. The two strings print as footer
            ' lines at y 0 and 25.
            MyBase.New(DuLieu, {"BIÊN BẢN " & Tieu_de}, {{"STT", "", ""}, {"Mã SV", "Ma_sv", ""}, {"Họ tên", "Ho_ten", ""}, {"Lớp", "Ten_lop", ""},
                       {"Ngày nhập phòng", "Ngay_nhap_phong", "{0:dd/MM/yyyy}"}}, False,
                       "Tài sản, trang thiết bị bàn giao: ..........................................",
                       "ĐẠI DIỆN BAN QUẢN LÝ KÝ TÚC XÁ                    ĐẠI DIỆN PHÒNG")
        End Sub
    End Class
End Namespace
