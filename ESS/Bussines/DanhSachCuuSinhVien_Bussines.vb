Imports System.Data.SqlClient
Imports System.Globalization
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The alumni: the school's students who graduated or whose class left school (with their
    ''' Id_sv, ID_ds 0), then those added by hand or imported (with their ID_ds, Id_sv 0). Columns:
    ''' Chon, Ho_ten, Ngay_sinh, Dienthoai_canhan, Email, Khoa_hoc, Chuyen_nganh, Co_quan_cong_tac,
    ''' Dia_chi_co_quan, Chuc_vu_can_bo, Ghi_chu, Id_sv, ID_ds.
    ''' </summary>
    Public Class DanhSachCuuSinhVien_Bussines
        Public Function Load_DanhSachCuuSinhVien() As DataTable
            Return Connect.SelectTableSP("STU_DanhSachCuuSinhVien_Load", New SqlParameter() {})
        End Function

        ''' <summary>Adds the alumnus; True when added.</summary>
        Public Function Insert_DanhSachCuuSinhVien(ByVal obj As DanhSachCuuSinhVien) As Boolean
            Return Save(0, obj) > 0
        End Function

        ''' <summary>Writes the alumnus's data over that of obj.ID_ds.</summary>
        Public Function Update_DanhSachCuuSinhVien(ByVal obj As DanhSachCuuSinhVien) As Boolean
            Return Save(obj.ID_ds, obj) > 0
        End Function

        Public Sub Delete_DanhSachCuuSinhVien(ByVal ID_ds As Integer)
            Connect.ExecuteSP("STU_DanhSachCuuSinhVien_Delete", New SqlParameter() {New SqlParameter("@ID_ds", ID_ds)})
        End Sub

        Private Shared Function Save(ByVal ID_ds As Integer, ByVal obj As DanhSachCuuSinhVien) As Integer
            Return CInt(Connect.ExecuteSP("STU_DanhSachCuuSinhVien_Save", New SqlParameter() {
                New SqlParameter("@ID_ds", ID_ds), New SqlParameter("@Ho_ten", obj.Ho_ten),
                New SqlParameter("@Ngay_sinh", SqlDbType.DateTime) With {.Value = NgaySinh(obj.Ngay_sinh)},
                New SqlParameter("@SDT", If(obj.SDT, "")), New SqlParameter("@Email", If(obj.Email, "")),
                New SqlParameter("@Khoa_hoc", If(obj.Khoa_hoc, "")), New SqlParameter("@Chuyen_nganh", If(obj.Chuyen_nganh, "")),
                New SqlParameter("@Don_vi_cong_tac", If(obj.Don_vi_cong_tac, "")), New SqlParameter("@Dia_chi_cong_tac", If(obj.Dia_chi_cong_tac, "")),
                New SqlParameter("@Chuc_vu_cong_tac", If(obj.Chuc_vu_cong_tac, "")), New SqlParameter("@Ghi_chu", If(obj.Ghi_chu, ""))}))
        End Function

        ''' <summary>The birth date: a date as it is, a text read as Vietnamese write dates (dd/MM/yyyy), none as NULL.</summary>
        Private Shared Function NgaySinh(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString().Trim() = "" Then Return DBNull.Value
            If TypeOf value Is Date Then Return value
            Return Date.Parse(value.ToString(), New CultureInfo("vi-VN"))
        End Function
    End Class
End Namespace
