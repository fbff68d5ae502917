Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The students of the given classes ("3,7,12"), or of every class with Tat_ca_lop. Each list
    ''' has the columns Chon (False), ID_sv, ID_lop, Ma_sv, Ho_ten, Ngay_sinh, ID_gioi_tinh,
    ''' Gioi_tinh, CMND, Email, DienThoai_CaNhan, Dia_chi_tt, Noi_sinh, ID_doi_tuong_mien_giam,
    ''' Doi_tuong_mien_giam, So_Dk_NVQS, Ngay_Dk_NVQS, Trang_thai, Trang_thai_hoc, No_hoc_phi,
    ''' Check_trang_thai_dang_ky_hoc, Ten_lop, Khoa_hoc, Nien_khoa, ID_he, Ten_he, ID_khoa,
    ''' Ten_khoa, ID_chuyen_nganh, Chuyen_nganh, Ten_nganh; ordered by class and given name.
    ''' </summary>
    Public Class DanhSachSinhVien_Bussines
        Private ReadOnly mID_lops As String
        Private ReadOnly mTat_ca_lop As Boolean

        Public Sub New(ByVal ID_lops As String, ByVal Tat_ca_lop As Boolean)
            mID_lops = If(ID_lops, "")
            mTat_ca_lop = Tat_ca_lop
        End Sub

        Private Function Load(ByVal Dang_hoc As Boolean, ByVal ID_svs As String) As DataTable
            Return Connect.SelectTableSP("STU_DanhSachSinhVien_Load", New SqlParameter() {
                New SqlParameter("@ID_lops", mID_lops), New SqlParameter("@Tat_ca_lop", If(mTat_ca_lop, 1, 0)),
                New SqlParameter("@Dang_hoc", If(Dang_hoc, 1, 0)), New SqlParameter("@ID_svs", ID_svs)})
        End Function

        ''' <summary>The students studying (Trang_thai = 0).</summary>
        Public Function Danh_sach_sinh_vien_Dang_hoc() As DataTable
            Return Load(True, "")
        End Function

        ''' <summary>The given students, whatever their state (no ID: none; ID 0 is no student).</summary>
        Public Function Danh_sach_sinh_vien(ByVal ID_svs As String()) As DataTable
            Return Load(False, String.Join(",", ID_svs) & ",0")
        End Function

        ''' <summary>
        ''' The given students as new class officers: Chon, ID_sv, Ma_sv, Ho_ten, Ngay_sinh,
        ''' Ten_lop, ID_chuc_danh, Chuc_danh, ID_chuc_danh_kiem, Chuc_danh_kiem, Nam_bat_dau,
        ''' Nam_ket_thuc (the officer columns empty), in the order of
        ''' CanBoLop_Bussines.HienThi_ESSCanBoLop_DanhSach, whose rows they join.
        ''' </summary>
        Public Function Danh_sach_sinh_vien_can_bo(ByVal ID_svs As ArrayList) As DataTable
            Dim dt As DataTable = New DataView(Danh_sach_sinh_vien(ID_svs.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())).ToTable(False,
                "Chon", "ID_sv", "Ma_sv", "Ho_ten", "Ngay_sinh", "Ten_lop")
            dt.Columns.Add("ID_chuc_danh", GetType(Integer))
            dt.Columns.Add("Chuc_danh", GetType(String))
            dt.Columns.Add("ID_chuc_danh_kiem", GetType(Integer))
            dt.Columns.Add("Chuc_danh_kiem", GetType(String))
            dt.Columns.Add("Nam_bat_dau", GetType(Integer))
            dt.Columns.Add("Nam_ket_thuc", GetType(Integer))
            Return dt
        End Function
    End Class
End Namespace
