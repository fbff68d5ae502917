Namespace ESS.Bussines
    Partial Public Class HoSo_Bussines
        ''' <summary>The student's record as the certificates print it (the columns of DanhSachSinhVien_Bussines).</summary>
        Public Function HienThi_ESSHoSo_Report_Load(ByVal ID_sv As Integer) As DataTable
            Return New DanhSachSinhVien_Bussines("", True).Danh_sach_sinh_vien({ID_sv.ToString()})
        End Function
    End Class
End Namespace
