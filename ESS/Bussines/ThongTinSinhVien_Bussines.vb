Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>A student's information, read when made.</summary>
    Public Class ThongTinSinhVien_Bussines
        Public ReadOnly Property ESSThongTinSinhVien As New ESSThongTinSinhVien

        ''' <summary>Reads the student's class (the status-decision import passes False for Tuy_chon, which nothing here reads).</summary>
        Public Sub New(ByVal ID_sv As String, ByVal Tuy_chon As Boolean)
            ESSThongTinSinhVien.ID_sv = CInt(ID_sv)
            Dim dt As DataTable = Connect.SelectTableSP("STU_DanhSach_LopHienTai", New SqlParameter("@ID_sv", ESSThongTinSinhVien.ID_sv))
            If dt.Rows.Count > 0 Then ESSThongTinSinhVien.ID_lop = CInt(dt.Rows(0)("ID_lop"))
        End Sub
    End Class
End Namespace
