Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>The dormitory rooms' electricity and water meter readings by month of a term.</summary>
    Public Class GiaPhong_BLL
        ''' <summary>
        ''' Every room with its readings of the month (ID_dien_nuoc and the readings 0 where none were
        ''' taken): Chon (False), ID_phong_ktx, Ten_nha, So_phong_ktx, Suc_chua, Chi_so_dien,
        ''' Chi_so_nuoc, ID_dien_nuoc, Thang, Ky, Nam_hoc; ordered by building and number.
        ''' </summary>
        Public Function Load_SoDienNuoc_KTX(ByVal obj As GiaPhong) As DataView
            Return Connect.SelectTableSP("STU_DienNuocKTX_Load", New SqlParameter() {
                New SqlParameter("@Thang", obj.Thang_nhap), New SqlParameter("@Ky", obj.Ky), New SqlParameter("@Nam_hoc", obj.Nam_hoc)}).DefaultView
        End Function

        Public Sub Insert_SoDienNuoc(ByVal obj As GiaPhong)
            Luu(0, obj)
        End Sub

        Public Sub Update_SoDienNuoc(ByVal obj As GiaPhong)
            Luu(obj.ID_DienNuoc, obj)
        End Sub

        Private Shared Sub Luu(ByVal ID_dien_nuoc As Integer, ByVal obj As GiaPhong)
            Connect.ExecuteSP("STU_DienNuocKTX_Luu", New SqlParameter() {
                New SqlParameter("@ID_dien_nuoc", ID_dien_nuoc), New SqlParameter("@ID_phong_ktx", obj.ID_phong_ktx),
                New SqlParameter("@Thang", obj.Thang_nhap), New SqlParameter("@Ky", obj.Ky), New SqlParameter("@Nam_hoc", obj.Nam_hoc),
                New SqlParameter("@Chi_so_dien", obj.Chi_so_dien), New SqlParameter("@Chi_so_nuoc", obj.Chi_so_nuoc)})
        End Sub
    End Class
End Namespace
