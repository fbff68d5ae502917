Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Statistics of the admissions.</summary>
    Public Class GoiNhapHoc_Bussines
        ''' <summary>
        ''' By trade (Ten_nganh): the applications of the year of intake (the first four characters
        ''' of Nam: "2024" or "2024-2025") registered after Tu_ngay and before Den_ngay (Nothing: no
        ''' bound), So_dang_ky, and how many of them have enrolled, So_nhap_hoc.
        ''' </summary>
        Public Function Load_TK_SinhVienDangKy_TheoNganh(ByVal Nam As String, ByVal Tu_ngay As Object, ByVal Den_ngay As Object) As DataTable
            Return Connect.SelectTableSP("STU_TK_SinhVienDangKy_TheoNganh", {New SqlParameter("@Nam_nhap_hoc", CObj(CInt(Left(Nam, 4)))),
                                         New SqlParameter("@Tu_ngay", SqlDbType.DateTime) With {.Value = If(Tu_ngay, DBNull.Value)},
                                         New SqlParameter("@Den_ngay", SqlDbType.DateTime) With {.Value = If(Den_ngay, DBNull.Value)}})
        End Function
    End Class
End Namespace
