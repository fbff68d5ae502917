Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Status decisions (STU_QuyetDinhThoiHoc) and their students (STU_QuyetDinhThoiHocChiTiet).</summary>
    Public Class DanhSachXetLenLop_Bussines
        ''' <summary>The decision of that number in that term, or 0.</summary>
        Public Function KiemTraTonTai_ESSQuyetDinhThoiHoc(ByVal So_qd As String, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_QuyetDinhThoiHoc_Tim", New SqlParameter() {
                New SqlParameter("@So_qd", So_qd), New SqlParameter("@Hoc_ky", Hoc_ky), New SqlParameter("@Nam_hoc", Nam_hoc)}))
        End Function

        ''' <summary>
        ''' Luu is the one save path for both adding and updating a decision: ID_qd 0 asks for a new
        ''' row, and any other ID names the row to write over. The procedure's scalar result comes
        ''' back as an Integer.
        ''' </summary>
        Private Function Luu(ByVal obj As ESSDanhSachXetLenLop, ByVal ID_qd As Integer) As Integer
            ' CObj gives both branches of If the type Object, so a Ngay_qd left at Date.MinValue
            ' (no date set) is sent as DBNull and stored as NULL.
            Return CInt(Connect.ExecuteSP("STU_QuyetDinhThoiHoc_Luu", New SqlParameter() {
                New SqlParameter("@ID_qd", ID_qd), New SqlParameter("@So_qd", obj.So_qd),
                New SqlParameter("@Ngay_qd", If(obj.Ngay_qd = Date.MinValue, CObj(DBNull.Value), obj.Ngay_qd)),
                New SqlParameter("@Hoc_ky", obj.Hoc_ky), New SqlParameter("@Nam_hoc", obj.Nam_hoc), New SqlParameter("@Ly_do", obj.Ly_do),
                New SqlParameter("@Loai_qd", obj.Loai_qd), New SqlParameter("@ID_ly_do_ra", obj.ID_ly_do_ra)}))
        End Function

        ''' <summary>Adds the decision; gives its number.</summary>
        Public Function ThemMoi_ESSQuyetDinhThoiHoc(ByVal obj As ESSDanhSachXetLenLop) As Integer
            Return Luu(obj, 0)
        End Function

        Public Sub CapNhat_ESSQuyetDinhThoiHoc(ByVal obj As ESSDanhSachXetLenLop, ByVal ID_qd As Integer)
            ' The ID_qd argument, not obj, picks the row, and Luu's result is dropped.
            Luu(obj, ID_qd)
        End Sub

        ''' <summary>1 when the student is in the decision, else 0.</summary>
        Public Function KiemTraTonTai_ESSQuyetDinhThoiHocChiTiet(ByVal ID_qd As Integer, ByVal ID_sv As String) As Integer
            ' ID_sv arrives as text and goes through CInt, so it must hold a whole number, or an
            ' InvalidCastException is thrown before the procedure runs.
            Return CInt(Connect.ExecuteSP("STU_QuyetDinhThoiHocChiTiet_Tim", New SqlParameter() {
                New SqlParameter("@ID_qd", ID_qd), New SqlParameter("@ID_sv", CInt(ID_sv))}))
        End Function

        ''' <summary>
        ''' Adding and updating share this one procedure, which is sent the student's old class, new
        ''' class and the decision type together with the key.
        ''' </summary>
        Private Sub LuuChiTiet(ByVal obj As ESSDanhSachXetLenLop, ByVal ID_qd As Integer, ByVal ID_sv As String)
            Connect.ExecuteSP("STU_QuyetDinhThoiHocChiTiet_Luu", New SqlParameter() {
                New SqlParameter("@ID_qd", ID_qd), New SqlParameter("@ID_sv", CInt(ID_sv)), New SqlParameter("@ID_lop_cu", obj.ID_lop_cu),
                New SqlParameter("@ID_lop_moi", obj.ID_lop_moi), New SqlParameter("@Loai_qd", obj.Loai_qd)})
        End Sub

        ''' <summary>Adds the student (obj.ID_sv) to the decision obj.ID_qd.</summary>
        Public Sub ThemMoi_ESSQuyetDinhThoiHocChiTiet(ByVal obj As ESSDanhSachXetLenLop)
            ' The key here is read from obj itself.
            LuuChiTiet(obj, obj.ID_qd, obj.ID_sv)
        End Sub

        Public Sub CapNhat_ESSQuyetDinhThoiHocChiTiet(ByVal obj As ESSDanhSachXetLenLop, ByVal ID_qd As Integer, ByVal ID_sv As String)
            ' Unlike ThemMoi, the key comes from the arguments, so obj's own ID_qd and ID_sv are
            ' ignored.
            LuuChiTiet(obj, ID_qd, ID_sv)
        End Sub
    End Class
End Namespace
