Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The students of scholarship decisions, and the funds' allocations and classifications they are given.</summary>
    Public Class DanhSachHocBong_Bussines
        ''' <summary>Adds the student to the decision; False when the student is already in it.</summary>
        Public Function ThemMoi_ESSDanhSachHocBongQD(ByVal ess As ESSDanhSachHocBong) As Boolean
            Return CBool(Connect.ExecuteSP("HB_DanhSachQuyetDinhChiTiet_Insert", ThamSo(ess)))
        End Function

        ''' <summary>
        ''' The given students ("12,15") as rows of a decision with the allocation and classification
        ''' (its amount as HB_HT), and the 10-point average and credits of the scores imported for the
        ''' allocation's term: Chon, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Ten_lop, TBCHT, TBCHT10, TBCRL,
        ''' So_tc_tich_luy, So_tc_hoc_tap, So_tc_hoc_lai, So_tc_thi_lai, HB_HT, ID_phan_bo,
        ''' ID_xep_loai_hb, HB_CS, ID_xep_loai_ht, ID_xep_loai_rl, Diem_thuong, TBCHT_HB, TBCHT10_HB,
        ''' Khong_dat_mon_chung_chi, Dat_tien_do, Dat_hb.
        ''' </summary>
        Public Function DanhSach_SinhVien(ByVal ID_svs As String, ByVal ID_phan_bo As Integer, ByVal ID_xep_loai_hb As Integer) As DataTable
            Return Connect.SelectTableSP("HB_SinhVien_HocBong_Load", New SqlParameter() {
                New SqlParameter("@ID_svs", ID_svs), New SqlParameter("@ID_phan_bo", ID_phan_bo), New SqlParameter("@ID_xep_loai_hb", ID_xep_loai_hb)})
        End Function

        ''' <summary>The funds' allocations: ID_phan_bo, Ten ("fund HK term year: allocation").</summary>
        Public Function PhanBo() As DataTable
            Return Connect.SelectTableSP("HB_PhanBo_Load", New SqlParameter() {})
        End Function

        ''' <summary>The scholarship classifications: ID_xep_loai_hb, Ten ("classification (fund HK term year)").</summary>
        Public Function XepLoai() As DataTable
            Return Connect.SelectTableSP("HB_XepLoai_Load", New SqlParameter() {})
        End Function
    End Class
End Namespace
