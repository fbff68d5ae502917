Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Tuition-exemption decisions and the students they exempt.</summary>
    Public Class DanhSachMienGiamHocPhi_Bussines
        ''' <summary>Adds the decision; gives its ID.</summary>
        Public Function ThemMoi_QuyetDinhMienGiam(ByVal obj As QuyetDinhMienGiam) As Integer
            Return CInt(Connect.ExecuteSP("STU_QuyetDinhMienGiam_Insert", ThamSo(obj)))
        End Function

        Public Sub CapNhat_QuyetDinhMienGiam(ByVal obj As QuyetDinhMienGiam)
            Connect.ExecuteSP("STU_QuyetDinhMienGiam_Update", ThamSo(obj))
        End Sub

        ''' <summary>Takes every student off the decision.</summary>
        Public Sub Xoa_DanhSachMienGiam_TrongQuyetDinh(ByVal ID_qd As Integer)
            Connect.ExecuteSP("STU_DanhSachMienGiamHocPhi_Delete", New SqlParameter() {New SqlParameter("@ID_qd", ID_qd)})
        End Sub

        Public Sub ThemMoi_ESSDanhSachMienGiamHocPhi_QD(ByVal obj As ESSDanhSachMienGiamHocPhi)
            Connect.ExecuteSP("STU_DanhSachMienGiamHocPhi_Insert", ThamSo(obj))
        End Sub

        ''' <summary>How many exemptions the student already has in that term and year (0: none).</summary>
        Public Function Check_DanhSachMienGiamHocPhi(ByVal obj As ESSDanhSachMienGiamHocPhi) As Integer
            Return CInt(Connect.ExecuteSP("STU_DanhSachMienGiamHocPhi_Check", New SqlParameter() {
                New SqlParameter("@ID_sv", obj.ID_sv), New SqlParameter("@Hoc_ky", obj.Hoc_ky), New SqlParameter("@Nam_hoc", obj.Nam_hoc)}))
        End Function

        ''' <summary>The given students ("12,15") studying, as new rows of the list below (Phan_tram, So_tien, ID_dt empty).</summary>
        Public Function DanhSach_SinhVien(ByVal ID_svs As String) As DataTable
            Return Connect.SelectTableSP("STU_MienGiam_SinhVien_Load", New SqlParameter("@ID_svs", ID_svs))
        End Function

        ''' <summary>
        ''' The decision's students in the columns (and order) of the decision screen's list: Chon,
        ''' ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Ten_lop, ID_lop, Phan_tram, So_tien, ID_dt (the last
        ''' three as text), then the decision's Hoc_ky, Nam_hoc, So_qd, Ngay_qd.
        ''' </summary>
        Public Function Load_DanhSachSinhVienMienGiam(ByVal ID_qd As Integer) As DataTable
            Return Connect.SelectTableSP("STU_DanhSachMienGiamHocPhi_Load", New SqlParameter() {New SqlParameter("@ID_qd", ID_qd)})
        End Function
    End Class
End Namespace
