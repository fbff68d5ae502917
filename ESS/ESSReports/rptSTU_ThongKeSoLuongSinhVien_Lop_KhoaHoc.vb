Namespace ESSReports
    ''' <summary>
    ''' The students per class and cohort (TongHopThongKe_Bussines.ThongKe_SoLuongSinhVien_TheoLop):
    ''' the class's students studying, men and women, with the totals, under the title and the term.
    ''' </summary>
    Public Class rptSTU_ThongKeSoLuongSinhVien_Lop_KhoaHoc
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dv As DataView, ByVal Tieu_de As String, ByVal Nam_hoc As String)
            MyBase.New(dv, False, {Tieu_de, Nam_hoc},
                       {Cot("Khóa học", "Khoa_hoc", 60),
                        Cot("Lớp", "Ten_lop", 120, True),
                        Cot("Khoa", "Ten_khoa", 180, True),
                        Cot("Sĩ số", "Si_so", 60),
                        Cot("Nam", "Nam", 60),
                        Cot("Nữ", "Nu", 60)},
                       {"Si_so", "Nam", "Nu"})
        End Sub
    End Class
End Namespace
