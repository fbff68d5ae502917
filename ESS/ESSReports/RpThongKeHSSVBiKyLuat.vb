Namespace ESSReports
    ''' <summary>
    ''' Disciplined students per class (TongHopThongKe_Bussines.ThongKe_SinhVienKyLuat): the class's
    ''' students, those disciplined, the punishments and those lifted, with the totals; the titles
    ''' given (the chosen programme, faculty and cohort) under the heading.
    ''' </summary>
    Public Class RpThongKeHSSVBiKyLuat
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New(dt, False, {"THỐNG KÊ HỌC SINH SINH VIÊN BỊ KỶ LUẬT", Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4},
                       {Cot("Khoa", "Ten_khoa", 150, True),
                        Cot("Khóa", "Khoa_hoc", 50),
                        Cot("Lớp", "Ten_lop", 110, True),
                        Cot("Sĩ số", "Si_so", 60),
                        Cot("Số SV kỷ luật", "So_sv_ky_luat", 80),
                        Cot("Số lần kỷ luật", "So_lan_ky_luat", 80),
                        Cot("Đã xóa kỷ luật", "Da_xoa_ky_luat", 80)},
                       {"Si_so", "So_sv_ky_luat", "So_lan_ky_luat", "Da_xoa_ky_luat"})
        End Sub
    End Class
End Namespace
