Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>ID cards recorded on their own (STU_QuanLyCCCD).</summary>
    Public Class QuanLyCCCD_Bussines
        ''' <summary>Adds the card and gives its number.</summary>
        Public Function ThemMoi_ESSQuanLyCccd(ByVal obj As ESSQuanLyCCCD) As Integer
            ' The card's number is the first value STU_QuanLyCCCD_Insert gives back, read through
            ' ExecuteSP's scalar and turned into an Integer by CInt. A name, card number or
            ' picture that is Nothing is sent as an empty string; the birth date is sent as it is.
            Return CInt(Connect.ExecuteSP("STU_QuanLyCCCD_Insert", New SqlParameter() {
                New SqlParameter("@Ho_ten", If(obj.Ho_ten, "")), New SqlParameter("@So_Cccd", If(obj.So_Cccd, "")),
                New SqlParameter("@Ngay_sinh", obj.Ngay_sinh), New SqlParameter("@Image_MatTruoc", If(obj.Image_MatTruoc, "")),
                New SqlParameter("@Image_MatSau", If(obj.Image_MatSau, ""))}))
        End Function

        ''' <summary>The card's row of STU_QuanLyCCCD.</summary>
        Public Function HienThi_ESSQuanLyCccd(ByVal ID_cccd As Integer) As DataTable
            ' This uses the one-parameter overload of SelectTableSP, which wraps @ID_cccd in an
            ' array before calling the procedure.
            Return Connect.SelectTableSP("STU_QuanLyCCCD_Load", New SqlParameter("@ID_cccd", ID_cccd))
        End Function

        ''' <summary>Changes the card's name, number, birth date and pictures.</summary>
        Public Sub CapNhat_ESSQuanLyCccd(ByVal ID_cccd As Integer, ByVal obj As ESSQuanLyCCCD)
            ' The fields left as Nothing are sent as empty strings, the same as in
            ' ThemMoi_ESSQuanLyCccd, so both procedures get the same parameter values.
            Connect.ExecuteSP("STU_QuanLyCCCD_Update", New SqlParameter() {
                New SqlParameter("@ID_cccd", ID_cccd), New SqlParameter("@Ho_ten", If(obj.Ho_ten, "")),
                New SqlParameter("@So_Cccd", If(obj.So_Cccd, "")), New SqlParameter("@Ngay_sinh", obj.Ngay_sinh),
                New SqlParameter("@Image_MatTruoc", If(obj.Image_MatTruoc, "")), New SqlParameter("@Image_MatSau", If(obj.Image_MatSau, ""))})
        End Sub
    End Class
End Namespace
