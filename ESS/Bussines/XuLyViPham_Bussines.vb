Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The students' conduct violations (STU_ViPham) and the warnings they earn (STU_MucCanhBaoViPham).</summary>
    Public Class XuLyViPham_Bussines
        ''' <summary>
        ''' The students of the classes ("3,7") with violations in the term: ID_sv, Ma_sv, Ho_ten,
        ''' Ngay_sinh, Ten_lop, Tong_diem (their points), Muc_canh_bao (the warning level reached, or "").
        ''' </summary>
        Public Function TongHop_XuLyViPham(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_lops As String) As DataTable
            Return Connect.SelectTableSP("STU_XuLyViPham_TongHop", New SqlParameter() {
                New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc), New SqlParameter("@ID_lops", ID_lops)})
        End Function

        ''' <summary>The student's violations in the term: Ngay_vi_pham, Noi_dung, Diem.</summary>
        Public Function ChiTiet_XuLyViPham(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_sv As String) As DataTable
            Return Connect.SelectTableSP("STU_XuLyViPham_ChiTiet", New SqlParameter() {
                New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc), New SqlParameter("@ID_sv", CInt(ID_sv))})
        End Function
    End Class
End Namespace
