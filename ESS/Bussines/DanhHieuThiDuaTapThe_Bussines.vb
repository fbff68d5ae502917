Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The classes' emulation titles (STU_DanhHieuTapThe): one title a class a term.</summary>
    Public Class DanhHieuThiDuaTapThe_Bussines
        ''' <summary>For the user's classes ("3,7").</summary>
        Public Sub New(ByVal dsID_lop As String)
        End Sub

        ''' <summary>
        ''' For the classes searched ("3,7"), as the title screen makes it (with "P1", 0, the term,
        ''' the year and the classes' students); the lists below take what they need as arguments.
        ''' </summary>
        Public Sub New(ByVal ID_lops As String, ByVal Dot As String, ByVal Loai As Integer, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal tblSinhVien As DataTable)
        End Sub

        Public Function CheckExist_svDanhHieuThiDuaTapThe(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_lop As Integer) As Boolean
            Return CInt(Connect.ExecuteSP("STU_DanhHieuTapThe_Tim", Khoa(Hoc_ky, Nam_hoc, ID_lop))) > 0
        End Function

        Public Sub ThemMoi_ESSDanhHieuThiDuaTapThe(ByVal obj As ESSDanhHieuThiDuaTapThe)
            Connect.ExecuteSP("STU_DanhHieuTapThe_Luu", Khoa(obj.Hoc_ky, obj.Nam_hoc, obj.ID_lop).Concat({
                New SqlParameter("@ID_danh_hieu", obj.ID_danh_hieu), New SqlParameter("@ID_cap", obj.ID_cap),
                New SqlParameter("@Ly_do", obj.Ly_do)}).ToArray())
        End Sub

        Public Sub CapNhat_ESSDanhHieuThiDuaTapThe(ByVal obj As ESSDanhHieuThiDuaTapThe)
            ThemMoi_ESSDanhHieuThiDuaTapThe(obj)
        End Sub

        Public Sub Xoa_ESSDanhHieuThiDuaTapThe(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_lop As Integer)
            Connect.ExecuteSP("STU_DanhHieuTapThe_Xoa", Khoa(Hoc_ky, Nam_hoc, ID_lop))
        End Sub

        ''' <summary>
        ''' The classes of dtLop listed in ID_lops ("3,7") that have no title in the term: Chon,
        ''' ID_lop, Ten_lop, Khoa_hoc, Ten_he, Ten_khoa, Chuyen_nganh, and ID_danh_hieu, ID_cap,
        ''' Ly_do, Danh_hieu empty.
        ''' </summary>
        Public Function DanhSach_LopChuaXet(ByVal dtLop As DataTable, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_lops As String, ByVal ID_danh_hieu As Integer) As DataTable
            Dim co As DataTable = DanhHieu(Hoc_ky, Nam_hoc)
            Dim lops As String() = ID_lops.Split(","c).Select(Function(s) s.Trim()).ToArray()
            Return DanhSach(dtLop, Function(r) lops.Contains(r("ID_lop").ToString()) AndAlso co.Select("ID_lop = " & CInt(r("ID_lop"))).Length = 0, co)
        End Function

        ''' <summary>The classes of dtLop given that title in the term, as above with their title, level and reason.</summary>
        Public Function DanhSach_LopDaXet(ByVal dtLop As DataTable, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_danh_hieu As Integer) As DataTable
            Dim co As DataTable = DanhHieu(Hoc_ky, Nam_hoc)
            Return DanhSach(dtLop, Function(r) co.Select("ID_lop = " & CInt(r("ID_lop")) & " AND ID_danh_hieu = " & ID_danh_hieu).Length > 0, co)
        End Function

        ''' <summary>ID_lop, ID_danh_hieu, Danh_hieu, ID_cap, Ly_do of the term.</summary>
        Private Shared Function DanhHieu(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As DataTable
            Return Connect.SelectTableSP("STU_DanhHieuTapThe_DanhSach", New SqlParameter() {New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc)})
        End Function

        Private Shared Function DanhSach(ByVal dtLop As DataTable, ByVal chon As Func(Of DataRow, Boolean), ByVal co As DataTable) As DataTable
            Dim dt As DataTable = New DataView(dtLop).ToTable(False, "Chon", "ID_lop", "Ten_lop", "Khoa_hoc", "Ten_he", "Ten_khoa", "Chuyen_nganh")
            dt.Columns.Add("ID_danh_hieu", GetType(Integer))
            dt.Columns.Add("ID_cap", GetType(Integer))
            dt.Columns.Add("Ly_do", GetType(String))
            dt.Columns.Add("Danh_hieu", GetType(String))
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                Dim r As DataRow = dt.Rows(i)
                If Not chon(r) Then
                    r.Delete()
                    Continue For
                End If
                For Each d As DataRow In co.Select("ID_lop = " & CInt(r("ID_lop")))
                    For Each c As String In {"ID_danh_hieu", "ID_cap", "Ly_do", "Danh_hieu"}
                        r(c) = d(c)
                    Next
                Next
            Next
            dt.AcceptChanges()
            Return dt
        End Function

        Private Shared Function Khoa(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_lop As Integer) As SqlParameter()
            Return {New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc), New SqlParameter("@ID_lop", ID_lop)}
        End Function
    End Class
End Namespace
