Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The students' records (STU_HoSoSinhVien).</summary>
    Partial Public Class HoSo_Bussines
        ''' <summary>Sets the student's exemption category (STU_DoiTuongMienGiam).</summary>
        Public Sub CapNhat_ESSHoSoDTMienGiam(ByVal ID_doi_tuong_mien_giam As Integer, ByVal ID_sv As Integer)
            Connect.ExecuteSP("STU_HoSo_DoiTuongMienGiam_Update", New SqlParameter() {
                New SqlParameter("@ID_sv", ID_sv), New SqlParameter("@ID_doi_tuong_mien_giam", ID_doi_tuong_mien_giam)})
        End Sub

        ''' <summary>Clears the student's exemption category (0).</summary>
        Public Sub Xoa_ESSHoSoDTMienGiam(ByVal ID_sv As Integer)
            CapNhat_ESSHoSoDTMienGiam(0, ID_sv)
        End Sub

        ''' <summary>Sets the student's allowance category (dmDoiTuongHocBong); -1 clears it.</summary>
        Public Sub CapNhat_ESSHoSoDTTroCap(ByVal ID_doi_tuong_TC As Integer, ByVal ID_sv As String)
            Connect.ExecuteSP("STU_HoSo_DoiTuongTroCap_Update", New SqlParameter() {
                New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@ID_doi_tuong_TC", ID_doi_tuong_TC)})
        End Sub

        ''' <summary>The student's row of the class list (DanhSachSinhVien_Bussines), for the printed forms.</summary>
        Public Function HienThi_ESSHoSo_Report_Load(ByVal ID_sv As Integer) As DataTable
            Return New DanhSachSinhVien_Bussines("", True).Danh_sach_sinh_vien({ID_sv.ToString()})
        End Function
    End Class
End Namespace
