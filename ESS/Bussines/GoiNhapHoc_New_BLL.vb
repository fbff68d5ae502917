Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>Moving residents into dormitory rooms, and the rooms' free beds.</summary>
    Public Class GoiNhapHoc_New_BLL
        ''' <summary>The room's Suc_chua, the residents living there in the school year (Da_chua) and their gender (ID_gioi_tinh, -1: none).</summary>
        Public Function Load_DanhSach_PhongKTX(ByVal Nam_hoc As String, ByVal ID_phong_ktx As Object) As DataTable
            Return Connect.SelectTableSP("STU_DanhSachSinhVienKTX_Phong", New SqlParameter() {
                New SqlParameter("@Nam_hoc", If(Nam_hoc, "")), New SqlParameter("@ID_phong_ktx", CInt(ID_phong_ktx))})
        End Function

        ''' <summary>Adds the stay of the student ID_sv (0: a staff member, named Ho_ten, of the office lop).</summary>
        Public Sub Insert_DanhSachSinhVienKTX(ByVal obj As PhongKyTucXa, ByVal ID_sv As Object, ByVal Ho_ten As String, ByVal lop As String)
            Luu(0, CInt(ID_sv), Ho_ten, lop, obj)
        End Sub

        ''' <summary>Writes the stay ID_DS of the resident ID_SV over with obj.</summary>
        Public Sub Update_DanhSachSinhVienKTX(ByVal ID_DS As Object, ByVal obj As PhongKyTucXa, ByVal ID_SV As Object)
            Luu(CInt(ID_DS), CInt(ID_SV), "", "", obj)
        End Sub

        Private Shared Sub Luu(ByVal ID_DS As Integer, ByVal ID_sv As Integer, ByVal Ho_ten As String, ByVal lop As String, ByVal obj As PhongKyTucXa)
            Connect.ExecuteSP("STU_DanhSachSinhVienKTX_Luu", New SqlParameter() {
                New SqlParameter("@ID_DS", ID_DS), New SqlParameter("@ID_sv", ID_sv), New SqlParameter("@Ho_ten", If(Ho_ten, "")),
                New SqlParameter("@Ten_lop", If(lop, "")), New SqlParameter("@ID_phong_ktx", obj.ID_phong_ktx),
                New SqlParameter("@Nam_hoc", obj.Nam_hoc), New SqlParameter("@Hoc_ky", obj.Hoc_ky),
                New SqlParameter("@Ngay_nhap_phong", Ngay(obj.Ngay_nhap_phong)), New SqlParameter("@Ghi_chu_nhap_phong", obj.Ghi_chu_nhap_phong),
                New SqlParameter("@Ngay_tra_phong", Ngay(obj.Ngay_tra_phong)), New SqlParameter("@Ghi_chu_tra_phong", obj.Ghi_chu_tra_phong),
                New SqlParameter("@Ghi_chu", obj.Ghi_chu), New SqlParameter("@So_thang_da_o", obj.So_thang_da_o),
                New SqlParameter("@Dang_o_KTX", If(obj.Dang_o_KTX, 1, 0))})
        End Sub

        ''' <summary>A date left at Nothing is none.</summary>
        Private Shared Function Ngay(ByVal d As Date) As Object
            Return If(d = Date.MinValue, DBNull.Value, CObj(d))
        End Function
    End Class
End Namespace
