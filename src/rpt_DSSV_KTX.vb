''' <summary>The list of the dormitory's residents that lorlaVia_DanhSachSinhVienKTX shows.</summary>
Public Class rpt_DSSV_KTX
    Inherits ESSReports.BaoCaoDonGian

    ''' <summary>
    ''' The report's only heading line is the caption passed in. Among the columns, only the room
    ''' entry date carries a format, {0:dd/MM/yyyy}.
    ''' </summary>
    Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String)
        MyBase.New(DuLieu, {Tieu_de}, {{"STT", "", ""}, {"Mã SV", "Ma_sv", ""}, {"Họ tên", "Ho_ten", ""}, {"Lớp", "Ten_lop", ""}, {"Nhà", "Ten_nha", ""},
                   {"Phòng", "So_phong_ktx", ""}, {"Ngày nhập phòng", "Ngay_nhap_phong", "{0:dd/MM/yyyy}"}}, False)
    End Sub
End Class
