Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The admission call (frmGoiNhapHoc_New): the applicants of a year of intake.</summary>
    Public Class GoiNhapHoc_New_Bussines
        ''' <summary>The applicants of that year with a Chon column (unticked), their trade by name.</summary>
        Public Function DanhSach_GoiNhapHoc(ByVal Nam_nhap_hoc As Integer) As DataTable
            Return Connect.SelectTableSP("STU_GoiNhapHoc_DanhSach", New SqlParameter("@Nam_nhap_hoc", CObj(Nam_nhap_hoc)))
        End Function
    End Class
End Namespace
