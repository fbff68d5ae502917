Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The students' ID cards (CCCD), kept in their records: the number (CMND, Ngay_cap, Noi_cap)
    ''' and the pictures of both sides (ImageAnhCMND, ImageAnhCMNDMatSau, file names on the image
    ''' server). The lists have the columns Chon, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Ten_lop, CMND,
    ''' Ngay_cap, Noi_cap, ImageAnhCMND, ImageAnhCMNDMatSau.
    ''' </summary>
    Public Class CccdSv_Bussiness
        Private ReadOnly mID_lops As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal ID_lops As String)
            mID_lops = If(ID_lops, "")
        End Sub

        Private Function Load(ByVal ID_sv As Integer) As DataTable
            Return Connect.SelectTableSP("STU_CccdSv_Load", New SqlParameter() {
                New SqlParameter("@ID_lops", mID_lops), New SqlParameter("@Sinh_vien", ID_sv)})
        End Function

        ''' <summary>The students of the classes.</summary>
        Public Function HienThi_ESSCccdSv() As DataTable
            Return Load(0)
        End Function

        ''' <summary>That student of the classes.</summary>
        Public Function HienThi_ESSSinhVienCccd(ByVal Id_sv As Integer) As DataTable
            Return Load(Id_sv)
        End Function

        Private Shared Sub Xoa(ByVal Id_sv As Object, ByVal Anh As Integer)
            Connect.ExecuteSP("STU_CccdSv_Delete", New SqlParameter() {
                New SqlParameter("@ID_sv", CInt(Id_sv)), New SqlParameter("@Anh", Anh)})
        End Sub

        ''' <summary>Clears the student's ID-card number, its date and place of issue.</summary>
        Public Sub Xoa_ESSCccdSv(ByVal Id_sv As Object)
            Xoa(Id_sv, 0)
        End Sub

        ''' <summary>Clears the pictures of the student's ID card.</summary>
        Public Sub Xoa_ESSLamThemSvSinhVien(ByVal Id_sv As Object)
            Xoa(Id_sv, 1)
        End Sub
    End Class
End Namespace
