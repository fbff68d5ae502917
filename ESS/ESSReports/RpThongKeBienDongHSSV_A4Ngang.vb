Namespace ESSReports
    ''' <summary>
    ''' Student movement per class (TongHopThongKe_Bussines.ThongKe_BienDong_SinhVien_NEW), A4
    ''' landscape: the students listed, studying, gone to another state and in which states, with
    ''' the totals; the titles given (the chosen programme, faculty and cohort) under the heading.
    ''' </summary>
    Public Class RpThongKeBienDongHSSV_A4Ngang
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New(dt, True, {"THỐNG KÊ BIẾN ĐỘNG HỌC SINH SINH VIÊN", Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4},
                       {Cot("Khoa", "Ten_khoa", 150, True),
                        Cot("Khóa", "Khoa_hoc", 50),
                        Cot("Lớp", "Ten_lop", 110, True),
                        Cot("Tổng số", "Tong_so", 60),
                        Cot("Đang học", "Dang_hoc", 60),
                        Cot("Biến động", "Bien_dong", 60),
                        Cot("Chi tiết", "Chi_tiet", 300, True)},
                       {"Tong_so", "Dang_hoc", "Bien_dong"})
        End Sub
    End Class
End Namespace
