Namespace ESSReports
    ''' <summary>
    ''' Conduct results of a term per class (STU_ThongKeRenLuyenTheoKy_GV/_HD): the students scored
    ''' and how many rank in each grade, with the totals.
    ''' </summary>
    Public Class rptThongKeRLTheoKyGV
        Inherits BaoCaoThongKe

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de As String, ByVal Tieu_de_phu As String)
            MyBase.New(dt, True, {Tieu_de, Tieu_de_phu},
                       {Cot("Khoa", "Ten_khoa", 160, True),
                        Cot("Lớp", "Ten_lop", 110, True),
                        Cot("Số SV", "So_sv", 60),
                        Cot("Xuất sắc", "Xuat_sac", 60),
                        Cot("Tốt", "Tot", 60),
                        Cot("Khá", "Kha", 60),
                        Cot("Trung bình", "Trung_binh", 60),
                        Cot("Yếu", "Yeu", 60),
                        Cot("Kém", "Kem", 60)},
                       {"So_sv", "Xuat_sac", "Tot", "Kha", "Trung_binh", "Yeu", "Kem"})
        End Sub
    End Class
End Namespace
