Imports System.Data.SqlClient
Imports ESSConnect

Namespace MidaNo
    ''' <summary>
    ''' The students' stays in the dormitory in a term, each student's latest, and what the
    ''' dormitory staff do to them: move in, move out, undo either, move to another room. Each
    ''' action gives the number of stays it changed.
    ''' </summary>
    Public Class DanhSachSinhVien_KTX_Bussines
        ''' <summary>
        ''' Chon (False), ID_DS, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Gioi_tinh, Ten_lop, Chuyen_nganh,
        ''' Ten_khoa, Ten_he, Ten_co_so, Ten_nha, ID_tang, ID_phong_ktx, So_phong_KTX,
        ''' Ngay_nhap_phong, Ghi_chu_nhap_phong, Ngay_tra_phong, Ghi_chu_tra_phong.
        ''' </summary>
        Public Function Load_DanhSachSinhVien_KTX(ByVal Nam_hoc As String, ByVal Hoc_ky As Integer) As DataTable
            Return Connect.SelectTableSP("STU_SinhVienKTX_Load", New SqlParameter() {New SqlParameter("@Nam_hoc", Nam_hoc), New SqlParameter("@Hoc_ky", Hoc_ky)})
        End Function

        Public Function NhapPhong_SV(ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer, ByVal Ngay_nhap_phong As DateTime, ByVal Ghi_chu As String) As Integer
            Return CapNhat("NhapPhong", ID_sv, Nam_hoc, Hoc_ky, 0, 0, Ngay_nhap_phong, Ghi_chu)
        End Function

        Public Function TraPhong_SV(ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer, ByVal Ngay_tra_phong As DateTime, ByVal Ghi_chu As String) As Integer
            Return CapNhat("TraPhong", ID_sv, Nam_hoc, Hoc_ky, 0, 0, Ngay_tra_phong, Ghi_chu)
        End Function

        Public Function HuyNhapPhong_SV(ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer) As Integer
            Return CapNhat("HuyNhapPhong", ID_sv, Nam_hoc, Hoc_ky, 0, 0, DBNull.Value, "")
        End Function

        Public Function HuyTraPhong_SV(ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer) As Integer
            Return CapNhat("HuyTraPhong", ID_sv, Nam_hoc, Hoc_ky, 0, 0, DBNull.Value, "")
        End Function

        ''' <summary>Moves the student's latest stay of the term, if in the room ID_phong_ktx, into the room ID_phong_moi.</summary>
        Public Function ChuyenPhong_SV(ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer, ByVal ID_phong_ktx As Integer, ByVal ID_phong_moi As Integer) As Integer
            Return CapNhat("ChuyenPhong", ID_sv, Nam_hoc, Hoc_ky, ID_phong_ktx, ID_phong_moi, DBNull.Value, "")
        End Function

        Private Shared Function CapNhat(ByVal Viec As String, ByVal ID_sv As Integer, ByVal Nam_hoc As String, ByVal Hoc_ky As Integer,
                                        ByVal ID_phong_ktx As Integer, ByVal ID_phong_moi As Integer, ByVal Ngay As Object, ByVal Ghi_chu As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_SinhVienKTX_CapNhat", New SqlParameter() {
                New SqlParameter("@Viec", Viec), New SqlParameter("@ID_sv", ID_sv), New SqlParameter("@Nam_hoc", Nam_hoc),
                New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@ID_phong_ktx", ID_phong_ktx), New SqlParameter("@ID_phong_moi", ID_phong_moi),
                New SqlParameter("@Ngay", SqlDbType.DateTime) With {.Value = Ngay}, New SqlParameter("@Ghi_chu", Ghi_chu)}))
        End Function
    End Class
End Namespace
