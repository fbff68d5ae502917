Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' Discipline decisions (STU_KyLuat) and the students they punish, as far as these study in
    ''' the given classes ("3,7,12"; none given: any class).
    ''' </summary>
    Public Class KyLuat_Bussines
        Private ReadOnly mID_lops As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal ID_lops As String)
            mID_lops = If(ID_lops, "")
        End Sub

        ''' <summary>
        ''' The decisions of the term: ID_ky_luat, So_QD, Ngay_QD, ID_hanh_vi, Hanh_vi, ID_xu_ly,
        ''' Xu_ly, Xoa_ky_luat (True when every student's punishment is lifted), Ngay_xoa
        ''' (dd/MM/yyyy) and Lydo_xoa of the last lift ("" when none), Noi_dung.
        ''' </summary>
        Public Function HienThi_ESSKyLuat_SQD(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("STU_KyLuat_DanhSach", New SqlParameter() {
                New SqlParameter("@ID_lops", mID_lops), New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc)})
        End Function

        ''' <summary>The decision's students: Chon, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Ten_lop, Xoa_ky_luat, Ngay_xoa, Lydo_xoa.</summary>
        Public Function HienThi_ESSSinhVienKyLuat(ByVal ID_ky_luat As Integer) As DataTable
            Return Connect.SelectTableSP("STU_KyLuatSinhVien_DanhSach", New SqlParameter() {
                New SqlParameter("@ID_lops", mID_lops), New SqlParameter("@ID_ky_luat", ID_ky_luat)})
        End Function

        ''' <summary>The decision's row of STU_KyLuat.</summary>
        Public Function Load_ESSKyLuat(ByVal ID_ky_luat As Integer) As DataTable
            Return Connect.SelectTableSP("STU_KyLuat_Load", New SqlParameter("@ID_ky_luat", ID_ky_luat))
        End Function

        ''' <summary>The decision of that number in that term, or 0.</summary>
        Public Function Tim_ESSKyLuat(ByVal So_QD As String, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_KyLuat_Tim", New SqlParameter() {
                New SqlParameter("@So_QD", So_QD), New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc)}))
        End Function

        ''' <summary>Adds the decision (ID_ky_luat 0) or changes it; gives its number.</summary>
        Public Function Luu_ESSKyLuat(ByVal ID_ky_luat As Integer, ByVal So_QD As String, ByVal Ngay_QD As Date?, ByVal Hoc_ky As Integer,
                                      ByVal Nam_hoc As String, ByVal ID_hanh_vi As Integer, ByVal ID_xu_ly As Integer, ByVal Noi_dung As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_KyLuat_Luu", New SqlParameter() {
                New SqlParameter("@ID_ky_luat", ID_ky_luat), New SqlParameter("@So_QD", So_QD), New SqlParameter("@Ngay_QD", If(Ngay_QD, CObj(DBNull.Value))),
                New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc), New SqlParameter("@ID_hanh_vi", ID_hanh_vi),
                New SqlParameter("@ID_xu_ly", ID_xu_ly), New SqlParameter("@Noi_dung", Noi_dung)}))
        End Function

        ''' <summary>The decision punishes exactly these students ("3,7"); those it kept keep their lifts.</summary>
        Public Sub Luu_ESSSinhVienKyLuat(ByVal ID_ky_luat As Integer, ByVal ID_svs As String)
            Connect.ExecuteSP("STU_KyLuatSinhVien_Luu", New SqlParameter() {
                New SqlParameter("@ID_ky_luat", ID_ky_luat), New SqlParameter("@ID_svs", ID_svs)})
        End Sub

        ''' <summary>Adds the student to the decision (if not on it yet).</summary>
        Public Sub ThemMoi_ESSKyLuatSinhvien(ByVal ID_ky_luat As Integer, ByVal ID_sv As Integer)
            Connect.ExecuteSP("STU_KyLuatSinhVien_Them", New SqlParameter() {
                New SqlParameter("@ID_ky_luat", ID_ky_luat), New SqlParameter("@ID_sv", ID_sv)})
        End Sub

        ''' <summary>Lifts (Xoa 1) or restores the student's punishment under the decision.</summary>
        Public Sub CapNhat_ESSKyLuatSinhvien(ByVal ID_sv As String, ByVal ID_ky_luat As Integer, ByVal Xoa As Integer, ByVal Ngay_xoa As Date, ByVal Ly_do As String)
            Connect.ExecuteSP("STU_KyLuatSinhVien_CapNhat", New SqlParameter() {
                New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@ID_ky_luat", ID_ky_luat), New SqlParameter("@Xoa_ky_luat", Xoa),
                New SqlParameter("@Ngay_xoa", Ngay_xoa), New SqlParameter("@Lydo_xoa", Ly_do)})
        End Sub

        ''' <summary>Takes every student off the decision.</summary>
        Public Sub Xoa_ESSKyLuatSinhvien(ByVal ID_ky_luat As Integer)
            Connect.ExecuteSP("STU_KyLuatSinhVien_Xoa", New SqlParameter() {New SqlParameter("@ID_ky_luat", ID_ky_luat)})
        End Sub

        ''' <summary>Deletes the decision (its students first: Xoa_ESSKyLuatSinhvien).</summary>
        Public Sub Xoa_ESSKyLuat(ByVal ID_ky_luat As Integer)
            Connect.ExecuteSP("STU_KyLuat_Xoa", New SqlParameter() {New SqlParameter("@ID_ky_luat", ID_ky_luat)})
        End Sub
    End Class
End Namespace
