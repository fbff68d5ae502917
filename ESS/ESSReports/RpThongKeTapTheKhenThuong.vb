Namespace ESSReports
    ''' <summary>
    ''' The classes' emulation titles (TongHopThongKe_Bussines.ThongKe_TapTheKhenThuong): per class
    ''' the advanced and excellent titles and all of them, with the totals; the titles given (the
    ''' chosen programme, faculty and cohort) under the heading.
    ''' </summary>
    Public Class RpThongKeTapTheKhenThuong
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New(dt, False, {"THỐNG KÊ TẬP THỂ ĐƯỢC KHEN THƯỞNG", Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4},
                       {Cot("Khoa", "Ten_khoa", 150, True),
                        Cot("Khóa", "Khoa_hoc", 50),
                        Cot("Lớp", "Ten_lop", 110, True),
                        Cot("Tiên tiến", "Tien_tien", 70),
                        Cot("Xuất sắc", "Xuat_sac", 70),
                        Cot("Tổng số", "Tong_so", 70)},
                       {"Tien_tien", "Xuat_sac", "Tong_so"})
        End Sub
    End Class
End Namespace
