Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>ID cards recorded on their own (STU_QuanLyCCCD).</summary>
    Public Class QuanLyCCCD_Bussines
        ''' <summary>Adds the card and gives its number.</summary>
        Public Function ThemMoi_ESSQuanLyCccd(ByVal obj As ESSQuanLyCCCD) As Integer
            Return CInt(Connect.ExecuteSP("STU_QuanLyCCCD_Insert", New SqlParameter() {
                New SqlParameter("@Ho_ten", If(obj.Ho_ten, "")), New SqlParameter("@So_Cccd", If(obj.So_Cccd, "")),
                New SqlParameter("@Ngay_sinh", obj.Ngay_sinh), New SqlParameter("@Ngay_cap", If(obj.Ngay_cap, CObj(DBNull.Value))),
                New SqlParameter("@Image_MatTruoc", If(obj.Image_MatTruoc, "")),
                New SqlParameter("@Image_MatSau", If(obj.Image_MatSau, ""))}))
        End Function
    End Class
End Namespace
