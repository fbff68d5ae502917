Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The class lists (STU_DanhSach).</summary>
    Partial Public Class DanhSach_Bussines
        ''' <summary>Puts the student into the class, active or not, with the sign-in password.</summary>
        Public Sub ThemMoi_ESSDanhSach(ByVal obj As ESSDanhSach)
            Connect.ExecuteSP("STU_DanhSach_Insert", New SqlParameter() {
                New SqlParameter("@ID_sv", CInt(obj.ID_sv)), New SqlParameter("@ID_lop", obj.ID_lop),
                New SqlParameter("@Active", obj.Active), New SqlParameter("@Mat_khau", obj.Mat_khau)})
        End Sub
    End Class
End Namespace
