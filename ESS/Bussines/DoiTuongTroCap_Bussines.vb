Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The allowance categories (dmDoiTuongHocBong) of the students of the given classes ("3,7").</summary>
    Public Class DoiTuongTroCap_Bussines
        Private ReadOnly mID_lops As String

        Public Sub New(ByVal ID_lops As String)
            mID_lops = ID_lops
        End Sub

        ''' <summary>The students of the list (DanhSachSinhVien_Bussines) with their ID_doi_tuong_TC (0: none) and Ten_dt_hb.</summary>
        Public Function DanhSachSVDT(ByVal dtSinhVien As DataTable) As DataView
            Dim dt As DataTable = dtSinhVien.Copy()
            dt.Columns.Add("ID_doi_tuong_TC", GetType(Integer))
            dt.Columns.Add("Ten_dt_hb", GetType(String))
            Dim dtDT As DataTable = Connect.SelectTableSP("STU_DoiTuongTroCap_Load", New SqlParameter("@ID_lops", mID_lops))
            dtDT.PrimaryKey = {dtDT.Columns("ID_sv")}
            For Each r As DataRow In dt.Rows
                Dim d As DataRow = dtDT.Rows.Find(r("ID_sv"))
                r("ID_doi_tuong_TC") = If(d Is Nothing, 0, d("ID_doi_tuong_TC"))
                r("Ten_dt_hb") = If(d Is Nothing, DBNull.Value, d("Ten_dt_hb"))
            Next
            Return dt.DefaultView
        End Function

        ''' <summary>As DanhSachSVDT, only the students without a category.</summary>
        Public Function DanhSachChuaCoDT(ByVal dtSinhVien As DataTable) As DataView
            Dim dv As DataView = DanhSachSVDT(dtSinhVien)
            dv.RowFilter = "ID_doi_tuong_TC = 0"
            Return dv
        End Function
    End Class
End Namespace
