Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The class officers (STU_CanBoLop) of the given classes ("3,7").</summary>
    Public Class CanBoLop_Bussines
        Private ReadOnly mID_lops As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal ID_lops As String)
            mID_lops = If(ID_lops, "")
        End Sub

        ''' <summary>
        ''' Chon, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Ten_lop, ID_chuc_danh, Chuc_danh,
        ''' ID_chuc_danh_kiem, Chuc_danh_kiem, Nam_bat_dau, Nam_ket_thuc (the order of
        ''' DanhSachSinhVien_Bussines.Danh_sach_sinh_vien_can_bo, whose rows join these), Email,
        ''' Dien_thoai_NR.
        ''' </summary>
        Public Function HienThi_ESSCanBoLop_DanhSach() As DataTable
            Return Connect.SelectTableSP("STU_CanBoLop_DanhSach", New SqlParameter("@ID_lops", mID_lops))
        End Function

        Public Function CheckExist_svCanBoLop(ByVal ID_sv As Integer, ByVal Nam_bat_dau As Integer, ByVal ID_chuc_danh As Integer) As Boolean
            Return CInt(Connect.ExecuteSP("STU_CanBoLop_Tim", Khoa(ID_sv, Nam_bat_dau, ID_chuc_danh))) > 0
        End Function

        ''' <summary>Sets the end year and the second position of obj's position (its key being the one given).</summary>
        Public Sub CapNhat_ESSCanBoLop(ByVal obj As ESSCanBoLop, ByVal ID_sv As Integer, ByVal Nam_bat_dau As Integer, ByVal ID_chuc_danh As Integer)
            ThemMoi_ESSCanBoLop(obj)
        End Sub

        Public Sub ThemMoi_ESSCanBoLop(ByVal obj As ESSCanBoLop)
            Connect.ExecuteSP("STU_CanBoLop_Luu", Khoa(obj.ID_sv, obj.Nam_bat_dau, obj.ID_chuc_danh).Concat({
                New SqlParameter("@Nam_ket_thuc", obj.Nam_ket_thuc), New SqlParameter("@ID_chuc_danh_kiem", obj.ID_chuc_danh_kiem),
                New SqlParameter("@Chuc_danh_kiem", obj.Chuc_danh_kiem)}).ToArray())
        End Sub

        Public Sub Xoa_ESSCanBoLop(ByVal ID_sv As Integer, ByVal Nam_bat_dau As Integer, ByVal ID_chuc_danh As Integer)
            Connect.ExecuteSP("STU_CanBoLop_Xoa", Khoa(ID_sv, Nam_bat_dau, ID_chuc_danh))
        End Sub

        Private Shared Function Khoa(ByVal ID_sv As Integer, ByVal Nam_bat_dau As Integer, ByVal ID_chuc_danh As Integer) As SqlParameter()
            Return {New SqlParameter("@ID_sv", ID_sv), New SqlParameter("@Nam_bat_dau", Nam_bat_dau), New SqlParameter("@ID_chuc_danh", ID_chuc_danh)}
        End Function
    End Class
End Namespace
