''' <summary>The dormitory rooms' electricity and water readings and use over a term (frmCapNhatSoDien_Nuoc).</summary>
Public Class rpt_DienNuoc_KTX
    Inherits ESSReports.BaoCaoDonGian

    Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String)
        MyBase.New(DuLieu, {"BẢNG ĐIỆN NƯỚC KÝ TÚC XÁ", Tieu_de}, {{"Nhà", "Ten_nha", ""}, {"Phòng", "So_phong_ktx", ""}, {"Tháng", "Thang", ""},
                   {"Chỉ số điện", "Chi_so_dien", ""}, {"Điện tiêu thụ", "Dien_tieu_thu", ""}, {"Chỉ số nước", "Chi_so_nuoc", ""},
                   {"Nước tiêu thụ", "Nuoc_tieu_thu", ""}}, False)
    End Sub
End Class
