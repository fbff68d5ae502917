Namespace ESSReports
    ''' <summary>
    ''' The disciplined students (TongHopThongKe_Bussines.ThongKe_DSSinhVienKyLuat), A4 landscape, a
    ''' row per punishment: the student, the class, the decision, the wrongdoing, the punishment
    ''' and whether it was lifted; the titles given (the chosen programme, faculty and cohort) under
    ''' the heading.
    ''' </summary>
    Public Class RpThongKeDS_HSSVBiKyLuat
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            Me.New("DANH SÁCH HỌC SINH SINH VIÊN BỊ KỶ LUẬT", dt, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4)
        End Sub

        Protected Sub New(ByVal Tieu_de As String, ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New(dt, True, {Tieu_de, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4},
                       {Cot("Mã SV", "Ma_sv", 80, True),
                        Cot("Họ tên", "Ho_ten", 160, True),
                        Cot("Lớp", "Ten_lop", 90, True),
                        Cot("Số QĐ", "So_QD", 80, True),
                        Cot("Ngày QĐ", "Ngay_QD", 80, False, "{0:dd/MM/yyyy}"),
                        Cot("Hành vi vi phạm", "Hanh_vi", 200, True),
                        Cot("Hình thức xử lý", "Xu_ly", 120, True),
                        Cot("Xóa kỷ luật", "Xoa_ky_luat", 90, True)},
                       {})
        End Sub
    End Class
End Namespace
