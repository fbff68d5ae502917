Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The classes: those in the given list of IDs ("3,7,12", Phan_quyen = 1) or all, filtered by
    ''' Ra_truong (0 studying, 1 left school) and by the programme's Quy_che (0 school years,
    ''' 1 credits) unless -1; and the programmes, faculties, cohorts and majors among them.
    ''' </summary>
    Public Class Lop_Bussines
        Private ReadOnly mID_lops As String = ""
        Private ReadOnly mRa_truong As Integer = -1
        Private ReadOnly mQuy_che As Integer = -1
        Private ReadOnly mPhan_quyen As Integer = 0
        Private mdtLop As DataTable

        Public Sub New()
        End Sub

        Public Sub New(ByVal ID_lops As String, ByVal Ra_truong As Integer, ByVal Quy_che As Integer, ByVal Phan_quyen As Integer)
            mID_lops = ID_lops
            mRa_truong = Ra_truong
            mQuy_che = Quy_che
            mPhan_quyen = Phan_quyen
        End Sub

        ''' <summary>
        ''' Chon, ID_lop, Ten_lop, ID_he, Ten_he, Quy_che, ID_khoa, Ten_khoa, Khoa_hoc, Nien_khoa,
        ''' ID_chuyen_nganh, Chuyen_nganh, ID_nganh, Ten_nganh, ID_dt, ID_co_so_dt, Ra_truong;
        ''' ordered by ID_he, Khoa_hoc, ID_chuyen_nganh, Ten_lop.
        ''' </summary>
        Private Function DanhSachLop() As DataTable
            If mdtLop Is Nothing Then
                mdtLop = Connect.SelectTableSP("STU_Lop_DanhSach", New SqlParameter() {
                    New SqlParameter("@ID_lops", If(mID_lops, "")), New SqlParameter("@Ra_truong", mRa_truong),
                    New SqlParameter("@Quy_che", mQuy_che), New SqlParameter("@Phan_quyen", mPhan_quyen)})
            End If
            Return mdtLop
        End Function

        ''' <summary>The classes still studying (Ra_truong = 0).</summary>
        Public Function Danh_sach_lop_dang_hoc() As DataTable
            Return New DataView(DanhSachLop(), "Ra_truong = 0", "", DataViewRowState.CurrentRows).ToTable()
        End Function

        ''' <summary>The distinct rows of the given columns, ordered by sort.</summary>
        Private Function Distinct(ByVal sort As String, ByVal ParamArray columns As String()) As DataTable
            Return New DataView(DanhSachLop(), columns(0) & " IS NOT NULL", sort, DataViewRowState.CurrentRows).ToTable(True, columns)
        End Function

        ''' <summary>ID_he, Ten_he.</summary>
        Public Function He_dao_tao() As DataTable
            Return Distinct("Ten_he", "ID_he", "Ten_he")
        End Function

        ''' <summary>ID_khoa, Ten_khoa, ID_he.</summary>
        Public Function Khoa() As DataTable
            Return Distinct("Ten_khoa", "ID_khoa", "Ten_khoa", "ID_he")
        End Function

        ''' <summary>Khoa_hoc, Khoa_hoc_text, ID_he, ID_khoa.</summary>
        Public Function Khoa_hoc() As DataTable
            Dim dt As DataTable = Distinct("Khoa_hoc", "Khoa_hoc", "ID_he", "ID_khoa")
            dt.Columns.Add("Khoa_hoc_text", GetType(String)).SetOrdinal(1)
            For Each r As DataRow In dt.Rows
                r("Khoa_hoc_text") = r("Khoa_hoc").ToString()
            Next
            Return dt
        End Function

        ''' <summary>ID_chuyen_nganh, Chuyen_nganh, ID_he, ID_khoa, Khoa_hoc.</summary>
        Public Function Chuyen_nganh_dao_tao() As DataTable
            Return Distinct("Chuyen_nganh", "ID_chuyen_nganh", "Chuyen_nganh", "ID_he", "ID_khoa", "Khoa_hoc")
        End Function

        ''' <summary>
        ''' The classes studying with their homeroom teacher: ID_lop, Ten_lop, Khoa_hoc, Ten_he,
        ''' Ten_nganh, ID_cb (0: none), SDT, Email, Ten_dv.
        ''' </summary>
        Public Function DachSachGiaoVienChuNhiem() As DataTable
            Return Connect.SelectTableSP("STU_Lop_GiaoVienChuNhiem_Load", New SqlParameter() {})
        End Function

        ''' <summary>Sets the class's homeroom teacher; "" or "0" clears it.</summary>
        Public Sub CapNhap_GiaoVienChuNhiem(ByVal ID_lop As Integer, ByVal ID_cb As String)
            Connect.ExecuteSP("STU_Lop_GiaoVienChuNhiem_Update", New SqlParameter() {
                New SqlParameter("@ID_lop", ID_lop), New SqlParameter("@ID_cb", If(ID_cb = "", 0, CInt(ID_cb)))})
        End Sub
    End Class
End Namespace
