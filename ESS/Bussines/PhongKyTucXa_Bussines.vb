Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>
    ''' The dormitory rooms whose number contains So_phong_ktx, of the building ID_nha_ktx (0:
    ''' every building); adding, changing and deleting rooms.
    ''' </summary>
    Public Class PhongKyTucXa_Bussines
        Private ReadOnly mSo_phong_ktx As String = ""
        Private ReadOnly mID_nha_ktx As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal So_phong_ktx As String, ByVal ID_nha_ktx As Integer)
            mSo_phong_ktx = So_phong_ktx
            mID_nha_ktx = ID_nha_ktx
        End Sub

        ''' <summary>
        ''' ID_phong_ktx, ID_co_so, Ten_co_so, ID_nha_ktx, Ten_nha, ID_tang, Ten_tang, ID_loai_phong,
        ''' Loai_phong, So_phong_ktx, Suc_chua, So_tien_mot_nguoi, Thiet_bi, Con_trong (the beds free);
        ''' ordered by campus, building, floor and number.
        ''' </summary>
        Public Function DanhSachPhongKTX() As DataTable
            Return Connect.SelectTableSP("STU_PhongKyTucXa_DanhSach", New SqlParameter() {
                New SqlParameter("@So_phong_ktx", mSo_phong_ktx), New SqlParameter("@ID_nha_ktx", mID_nha_ktx)})
        End Function

        ''' <summary>Whether the floor of that building and campus has a room of that number.</summary>
        Public Function CheckExist_TenPhongKyTucXa(ByVal ID_co_so As Integer, ByVal ID_nha_ktx As Integer, ByVal ID_tang As Integer, ByVal So_phong_ktx As String) As Boolean
            Return DanhSachPhongKTX().Rows.Cast(Of DataRow).Any(Function(r) CInt(r("ID_co_so")) = ID_co_so AndAlso CInt(r("ID_nha_ktx")) = ID_nha_ktx AndAlso
                CInt(r("ID_tang")) = ID_tang AndAlso String.Equals(r("So_phong_ktx").ToString().Trim(), If(So_phong_ktx, "").Trim(), StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>The room of that ID (an empty room when there is none).</summary>
        Public Function GetPhongKyTucXa(ByVal ID_phong_ktx As Integer) As ESSPhongKyTucXa
            Dim obj As New ESSPhongKyTucXa
            For Each r As DataRow In DanhSachPhongKTX().Select("ID_phong_ktx = " & ID_phong_ktx)
                obj.ID_phong_ktx = CInt(r("ID_phong_ktx"))
                obj.ID_co_so = CInt(r("ID_co_so"))
                obj.ID_nha_ktx = CInt(r("ID_nha_ktx"))
                obj.ID_tang = CInt(r("ID_tang"))
                obj.ID_loai_phong = CInt(r("ID_loai_phong"))
                obj.So_phong_ktx = r("So_phong_ktx").ToString()
                obj.Suc_chua = CInt(r("Suc_chua"))
                obj.So_tien_mot_nguoi = CDec(r("So_tien_mot_nguoi"))
                obj.Thiet_bi = r("Thiet_bi").ToString()
            Next
            Return obj
        End Function

        Public Sub ThemMoi_ESSPhongKyTucXa(ByVal obj As ESSPhongKyTucXa)
            CapNhat_ESSPhongHocKyTucXa(obj, 0)
        End Sub

        Public Sub CapNhat_ESSPhongHocKyTucXa(ByVal obj As ESSPhongKyTucXa)
            CapNhat_ESSPhongHocKyTucXa(obj, obj.ID_phong_ktx)
        End Sub

        ''' <summary>Writes the room over the room ID_phong_ktx; 0 adds it.</summary>
        Public Sub CapNhat_ESSPhongHocKyTucXa(ByVal obj As ESSPhongKyTucXa, ByVal ID_phong_ktx As Integer)
            Connect.ExecuteSP("STU_PhongKyTucXa_Luu", New SqlParameter() {
                New SqlParameter("@ID_phong_ktx", ID_phong_ktx), New SqlParameter("@ID_co_so", obj.ID_co_so),
                New SqlParameter("@ID_nha_ktx", obj.ID_nha_ktx), New SqlParameter("@ID_tang", obj.ID_tang),
                New SqlParameter("@ID_loai_phong", obj.ID_loai_phong), New SqlParameter("@So_phong_ktx", obj.So_phong_ktx),
                New SqlParameter("@Suc_chua", obj.Suc_chua), New SqlParameter("@So_tien_mot_nguoi", obj.So_tien_mot_nguoi),
                New SqlParameter("@Thiet_bi", obj.Thiet_bi)})
        End Sub

        Public Sub Xoa_ESSPhongKyTucXa(ByVal ID_phong_ktx As Integer)
            Connect.ExecuteSP("STU_PhongKyTucXa_Xoa", New SqlParameter() {New SqlParameter("@ID_phong_ktx", ID_phong_ktx)})
        End Sub
    End Class
End Namespace
