Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The class lists (STU_DanhSach).</summary>
    Partial Public Class DanhSach_Bussines
        ''' <summary>The ID of the student with that code, as text; "" when there is none.</summary>
        Public Function getID_sv(ByVal Ma_sv As String) As String
            Dim dt As DataTable = Connect.SelectTableSP("STU_HoSoSinhVien_ID", New SqlParameter("@Ma_sv", Ma_sv))
            Return If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString())
        End Function
    End Class
End Namespace
