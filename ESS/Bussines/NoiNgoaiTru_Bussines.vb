Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>The students' stays in the dormitory (a room) or off campus (an address).</summary>
    Public Class NoiNgoaiTru_Bussines
        ''' <summary>
        ''' The student's stays, the latest first: ID_sv, Tu_ngay, Den_ngay, Lan_chuyen, Trang_thai,
        ''' ID_phong_ktx, Dia_chi, ID_phuong, Ten_phuong, Dien_thoai, Ten_chu_ho, Ghi_chu.
        ''' </summary>
        Public Function loadNoiNgoaiTruSinhVien(ByVal ID_sv As String) As DataTable
            Return Connect.SelectTableSP("STU_NoiNgoaiTru_Load", New SqlParameter("@ID_sv", CInt(Val(ID_sv))))
        End Function

        Public Function CheckExist_svNoiNgoaiTru(ByVal ID_sv As Object) As Boolean
            Return loadNoiNgoaiTruSinhVien(ID_sv.ToString()).Rows.Count > 0
        End Function

        ''' <summary>Ends the student's stays still running, on Den_ngay.</summary>
        Public Sub CapNhat_ESSNoiNgoaiTru_DenNgay(ByVal ID_sv As Object, ByVal Den_ngay As Date)
            Connect.ExecuteSP("STU_NoiNgoaiTru_DenNgay", New SqlParameter() {New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@Den_ngay", Den_ngay)})
        End Sub

        ''' <summary>Sets Trang_thai of all the student's stays.</summary>
        Public Sub CapNhat_ESSNoiNgoaiTru_TrangThaiAll(ByVal ID_sv As Object, ByVal Trang_thai As Integer)
            CapNhat_ESSNoiNgoaiTru_TrangThai(ID_sv, DBNull.Value, Trang_thai)
        End Sub

        ''' <summary>Sets Trang_thai of the student's stay that began on Tu_ngay.</summary>
        Public Sub CapNhat_ESSNoiNgoaiTru_TrangThai(ByVal ID_sv As Object, ByVal Tu_ngay As Object, ByVal Trang_thai As Integer)
            Connect.ExecuteSP("STU_NoiNgoaiTru_TrangThai", New SqlParameter() {New SqlParameter("@ID_sv", CInt(ID_sv)),
                New SqlParameter("@Tu_ngay", SqlDbType.DateTime) With {.Value = Tu_ngay}, New SqlParameter("@Trang_thai", Trang_thai)})
        End Sub

        ''' <summary>Adds a stay in the dormitory room obj.ID_phong_ktx.</summary>
        Public Sub ThemMoi_ESSNoiTru(ByVal obj As ESSNoiNgoaiTru)
            obj.Trang_thai = 1
            ThemMoi_ESSNgoaiTru(obj, obj.ID_tinh, obj.ID_huyen, obj.ID_xa, obj.So_nha)
        End Sub

        ''' <summary>Adds a stay at obj's address, in that province, district and commune.</summary>
        Public Sub ThemMoi_ESSNgoaiTru(ByVal obj As ESSNoiNgoaiTru, ByVal ID_tinh As Integer, ByVal ID_huyen As Integer, ByVal ID_xa As Integer, ByVal So_nha As String)
            Connect.ExecuteSP("STU_NoiNgoaiTru_Them", New SqlParameter() {
                New SqlParameter("@ID_sv", obj.ID_sv), New SqlParameter("@Tu_ngay", obj.Tu_ngay), New SqlParameter("@Lan_chuyen", obj.Lan_chuyen),
                New SqlParameter("@Trang_thai", obj.Trang_thai), New SqlParameter("@ID_phong_ktx", obj.ID_phong_ktx),
                New SqlParameter("@Dia_chi", obj.Dia_chi), New SqlParameter("@So_nha", So_nha), New SqlParameter("@ID_tinh", ID_tinh),
                New SqlParameter("@ID_huyen", ID_huyen), New SqlParameter("@ID_xa", ID_xa), New SqlParameter("@Ten_chu_ho", obj.Ten_chu_ho),
                New SqlParameter("@Dien_thoai_chu_ho", obj.Dien_thoai_GD), New SqlParameter("@Dien_thoai", obj.Dien_thoai),
                New SqlParameter("@Ghi_chu", obj.Ghi_chu)})
        End Sub

        ''' <summary>Writes obj over the student's stay that began on Tu_ngay.</summary>
        Public Sub CapNhat_ESSNoiNgoaiTru(ByVal obj As ESSNoiNgoaiTru, ByVal ID_sv As String, ByVal Tu_ngay As Date)
            Connect.ExecuteSP("STU_NoiNgoaiTru_Sua", New SqlParameter() {
                New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@Tu_ngay", Tu_ngay),
                New SqlParameter("@Den_ngay", SqlDbType.DateTime) With {.Value = If(obj.Den_ngay = "", DBNull.Value, CObj(CDate(obj.Den_ngay)))},
                New SqlParameter("@ID_phuong", obj.ID_phuong), New SqlParameter("@Dia_chi", obj.Dia_chi),
                New SqlParameter("@Dien_thoai", obj.Dien_thoai), New SqlParameter("@Ten_chu_ho", obj.Ten_chu_ho),
                New SqlParameter("@Ghi_chu", obj.Ghi_chu)})
        End Sub

        Public Sub Xoa_ESSNoiNgoaiTru(ByVal ID_sv As Object, ByVal Tu_ngay As Object)
            Connect.ExecuteSP("STU_NoiNgoaiTru_Xoa", New SqlParameter() {New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@Tu_ngay", CDate(Tu_ngay))})
        End Sub
    End Class
End Namespace
