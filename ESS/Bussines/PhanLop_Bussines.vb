Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' Class placement (phân lớp): the admitted students of a year who are in no class yet, found
    ''' by up to two conditions (field, operator, value; one without field or operator is left
    ''' out), and the lists the screen offers for the conditions and for the order in which the
    ''' students are dealt out to the classes.
    ''' </summary>
    Public Class PhanLop_Bussines
        Private ReadOnly mConditions As Object() = {"", "", "", "", "", ""}
        Private ReadOnly mNam_nhap_hoc As Object = DBNull.Value

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A search. The value of Dang_ky_hoc (Regis) and of ID_gioi_tinh is the key the value
        ''' lists give; every user may search every admitted student (UserID).
        ''' </summary>
        Public Sub New(ByVal sField1 As String, ByVal Opera1 As String, ByVal Value1 As Object, ByVal UserID As Integer, ByVal Regis1 As Boolean,
                       ByVal Nam_nhap_hoc As Object, ByVal sField2 As String, ByVal Opera2 As String, ByVal Value2 As Object, ByVal Regis2 As Boolean)
            mConditions = {sField1, Opera1, If(Value1, "").ToString(), sField2, Opera2, If(Value2, "").ToString()}
            If Nam_nhap_hoc IsNot Nothing Then mNam_nhap_hoc = Nam_nhap_hoc
        End Sub

        ''' <summary>
        ''' The students found: Chon (0/1), ID_sv, Ma_sv, Ho_ten, Ngay_sinh, ID_gioi_tinh, SBD,
        ''' Tong_diem, Ten_he, Nganh_tuyen_sinh, Ten_nganh, Dang_ky_hoc, and ID_lop, Ten_lop
        ''' (empty, for the class each is dealt to).
        ''' </summary>
        Public Function DanhSachSinhVienLoc() As DataView
            Dim names As String() = {"@Field1", "@Opera1", "@Value1", "@Field2", "@Opera2", "@Value2"}
            Dim params As New List(Of SqlParameter) From {New SqlParameter("@Nam_nhap_hoc", SqlDbType.Int) With {.Value = mNam_nhap_hoc}}
            For i As Integer = 0 To 5
                params.Add(New SqlParameter(names(i), SqlDbType.NVarChar) With {.Value = mConditions(i)})
            Next
            Return New DataView(Connect.SelectTableSP("STU_PhanLop_DanhSach", params.ToArray()))
        End Function

        ''' <summary>The students in the order of the fields ("Tong_diem,Ho_ten"; none: as they are).</summary>
        Public Function DanhSachSV_SapXep(ByVal dv As DataView, ByVal sFields As String) As DataView
            Return New DataView(dv.Table, dv.RowFilter, sFields, DataViewRowState.CurrentRows)
        End Function

        ''' <summary>The fields to search by: FieldID, FieldName; the first, empty, searches by none.</summary>
        Public Function TableHoSoTimKiem() As DataTable
            Return Table({"FieldID", "FieldName"}, {"", ""}, {"Ho_ten", "Họ tên"}, {"Ma_sv", "Mã sinh viên"}, {"SBD", "Số báo danh"},
                         {"Nganh_tuyen_sinh", "Mã ngành tuyển sinh"}, {"Ten_nganh", "Ngành tuyển sinh"}, {"ID_gioi_tinh", "Giới tính"},
                         {"Dang_ky_hoc", "Đăng ký học"}, {"Tong_diem", "Tổng điểm"})
        End Function

        ''' <summary>The fields to order by: Chon (0/1), FieldName, FieldID.</summary>
        Public Function TableHoSoSapXep() As DataTable
            Dim dt As DataTable = Table({"FieldName", "FieldID"}, {"Họ tên", "Ho_ten"}, {"Ngày sinh", "Ngay_sinh"}, {"Giới tính", "ID_gioi_tinh"},
                                        {"Tổng điểm", "Tong_diem"}, {"Ngành tuyển sinh", "Nganh_tuyen_sinh"}, {"Số báo danh", "SBD"})
            dt.Columns.Add("Chon", GetType(Integer)).SetOrdinal(0)
            For Each r As DataRow In dt.Rows
                r("Chon") = 0
            Next
            Return dt
        End Function

        ''' <summary>The operators: ID, Toan_tu (1 =, 2 &lt;&gt;, 3 &gt;, 4 &gt;=, 5 &lt;, 6 &lt;=, 7 like).</summary>
        Public Function TableOperator() As DataView
            Dim dt As DataTable = Table({"Toan_tu"}, {"="}, {"<>"}, {">"}, {">="}, {"<"}, {"<="}, {"like"})
            dt.Columns.Add("ID", GetType(Integer)).SetOrdinal(0)
            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i)("ID") = i + 1
            Next
            Return dt.DefaultView
        End Function

        ''' <summary>The values of Dang_ky_hoc: ID (1 registered to study, 0 not), Ten.</summary>
        Public Function TableNhapHoc() As DataTable
            Return Table({"ID", "Ten"}, {"1", "Đã đăng ký học"}, {"0", "Chưa đăng ký học"})
        End Function

        ''' <summary>The genders: ID_gioi_tinh, Gioi_tinh.</summary>
        Public Function TableGioiTinh() As DataTable
            Return Connect.SelectTable("SELECT ID_gioi_tinh, Gioi_tinh FROM STU_GioiTinh ORDER BY ID_gioi_tinh")
        End Function

        Private Shared Function Table(ByVal columns As String(), ByVal ParamArray rows As String()()) As DataTable
            Dim dt As New DataTable
            For Each c As String In columns
                dt.Columns.Add(c, GetType(String))
            Next
            For Each r As String() In rows
                dt.Rows.Add(r)
            Next
            Return dt
        End Function
    End Class
End Namespace
