Namespace ESSReports
    ''' <summary>
    ''' Rewarded students per class (TongHopThongKe_Bussines.ThongKe_SinhVienKhenThuong): the class's
    ''' students, those rewarded and the rewards, with the totals; the titles given (the chosen
    ''' programme, faculty and cohort) under the heading.
    ''' </summary>
    Public Class RpThongKeHSSVKhenThuong
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New(dt, False, {"THỐNG KÊ HỌC SINH SINH VIÊN ĐƯỢC KHEN THƯỞNG", Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4},
                       {Cot("Khoa", "Ten_khoa", 150, True),
                        Cot("Khóa", "Khoa_hoc", 50),
                        Cot("Lớp", "Ten_lop", 110, True),
                        Cot("Sĩ số", "Si_so", 60),
                        Cot("Số SV khen thưởng", "So_sv_khen_thuong", 90),
                        Cot("Số lần khen thưởng", "So_lan_khen_thuong", 90)},
                       {"Si_so", "So_sv_khen_thuong", "So_lan_khen_thuong"})
        End Sub
    End Class
End Namespace
