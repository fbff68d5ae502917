Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>The dormitory's residents by building, floor and room, and the rooms' meter report.</summary>
    Public Class PhongKyTucXa_BLL
        ''' <summary>
        ''' The residents of the room's building, floor and room (0: any) in the school year Nam_hoc
        ''' ("": any), living there (Dang_KTX) or moved out: ID_DS, ID_sv, Ma_sv, Ho_ten, Ten_lop,
        ''' ID_gioi_tinh, ID_co_so, ID_nha_ktx, Ten_nha, ID_tang, Ten_tang, ID_phong_ktx, So_phong_ktx,
        ''' Suc_chua, Nam_hoc, Hoc_ky, Ngay_nhap_phong, Ghi_chu_nhap_phong, Ngay_tra_phong,
        ''' Ghi_chu_tra_phong, Ghi_chu, So_thang_da_o; ordered by building, floor, room and name.
        ''' </summary>
        Public Function DanhSachSinhVienKTX(ByVal obj As PhongKyTucXa, ByVal Nam_hoc As String, ByVal Dang_KTX As Boolean) As DataTable
            Return Connect.SelectTableSP("STU_DanhSachSinhVienKTX_Load", New SqlParameter() {
                New SqlParameter("@ID_nha_ktx", obj.ID_nha_ktx), New SqlParameter("@ID_tang", obj.ID_tang),
                New SqlParameter("@ID_phong_ktx", obj.ID_phong_ktx), New SqlParameter("@Nam_hoc", If(Nam_hoc, "")),
                New SqlParameter("@Dang_o_KTX", If(Dang_KTX, 1, 0))})
        End Function

        Public Sub Delete_PhongKyTucXa(ByVal ID_phong_ktx As Integer)
            Call New PhongKyTucXa_Bussines().Xoa_ESSPhongKyTucXa(ID_phong_ktx)
        End Sub

        ''' <summary>
        ''' The readings of the term by building, room and month: Ten_nha, So_phong_ktx, Thang,
        ''' Chi_so_dien, Dien_tieu_thu, Chi_so_nuoc, Nuoc_tieu_thu (used since the month before).
        ''' </summary>
        Public Function Load_rpt_TienDienNuoc_KTX(ByVal Ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("STU_DienNuocKTX_BaoCao", New SqlParameter() {
                New SqlParameter("@Ky", Ky), New SqlParameter("@Nam_hoc", Nam_hoc)})
        End Function
    End Class
End Namespace
