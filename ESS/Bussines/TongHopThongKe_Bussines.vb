Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The statistics screens' figures: head counts per class, student movement, rewards and
    ''' discipline. A programme, faculty or cohort of 0 (nothing chosen) does not filter; a list of
    ''' classes ("3,7,12") limits the rows to the user's classes.
    ''' </summary>
    Partial Public Class TongHopThongKe_Bussines
        Private ReadOnly mID_lops As String
        Private ReadOnly mID_he, mID_khoa, mKhoa_hoc As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal ID_lops As String, ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer)
            mID_lops = ID_lops
            mID_he = ID_he
            mID_khoa = ID_khoa
            mKhoa_hoc = Khoa_hoc
        End Sub

        ''' <summary>The procedure's rows for the classes listed (Nothing: all) of that programme, faculty and cohort.</summary>
        Private Shared Function ThongKe(ByVal procName As String, ByVal ID_lops As String, ByVal ID_he As Object, ByVal ID_khoa As Object, ByVal Khoa_hoc As Object,
                                        ByVal ParamArray more As SqlParameter()) As DataTable
            Return Connect.SelectTableSP(procName, New SqlParameter() {
                New SqlParameter("@ID_lops", If(CObj(ID_lops), DBNull.Value)), New SqlParameter("@ID_he", CInt(If(ID_he, 0))),
                New SqlParameter("@ID_khoa", CInt(If(ID_khoa, 0))), New SqlParameter("@Khoa_hoc", CInt(If(Khoa_hoc, 0)))}.Concat(more).ToArray())
        End Function

        ''' <summary>Per class studying: Ten_khoa, Khoa_hoc, Ten_lop, Si_so, Nam, Nu (students studying).</summary>
        Public Function ThongKe_SoLuongSinhVien_TheoLop(ByVal ID_he As Object, ByVal ID_khoa As Object, ByVal Khoa_hoc As Object) As DataTable
            Return ThongKe("STU_ThongKe_SoLuongSinhVien_TheoLop", Nothing, ID_he, ID_khoa, Khoa_hoc)
        End Function

        ''' <summary>
        ''' Per class studying: Ten_khoa, Khoa_hoc, Ten_lop, Tong_so (students listed), Dang_hoc,
        ''' Bien_dong (the others), Chi_tiet ("Thôi học: 2; Bảo lưu: 1").
        ''' </summary>
        Public Function ThongKe_BienDong_SinhVien_NEW(ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Return ThongKe("STU_ThongKe_BienDongSinhVien", Nothing, ID_he, ID_khoa, Khoa_hoc)
        End Function

        ''' <summary>
        ''' Per class studying of this object's classes, programme, faculty and cohort: Ten_khoa,
        ''' Khoa_hoc, Ten_lop, Si_so, So_sv_khen_thuong (students rewarded), So_lan_khen_thuong.
        ''' </summary>
        Public Function ThongKe_SinhVienKhenThuong() As DataTable
            Return ThongKe("STU_ThongKe_SinhVienKhenThuong", mID_lops, mID_he, mID_khoa, mKhoa_hoc)
        End Function

        ''' <summary>Per class studying that won titles: Ten_khoa, Khoa_hoc, Ten_lop, Tien_tien, Xuat_sac, Tong_so.</summary>
        Public Function ThongKe_TapTheKhenThuong(ByVal ID_lops As String, ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Return ThongKe("STU_ThongKe_TapTheKhenThuong", ID_lops, ID_he, ID_khoa, Khoa_hoc)
        End Function

        ''' <summary>
        ''' Per class studying: Ten_khoa, Khoa_hoc, Ten_lop, Si_so, So_sv_ky_luat (students
        ''' disciplined), So_lan_ky_luat, Da_xoa_ky_luat (punishments lifted).
        ''' </summary>
        Public Function ThongKe_SinhVienKyLuat(ByVal ID_lops As String, ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Return ThongKe("STU_ThongKe_SinhVienKyLuat", ID_lops, ID_he, ID_khoa, Khoa_hoc)
        End Function

        ''' <summary>
        ''' The students disciplined, a row per punishment: Ma_sv, Ho_ten, Ten_lop, So_QD, Ngay_QD,
        ''' Hanh_vi, Xu_ly, Xoa_ky_luat ("Đã xóa dd/MM/yyyy" when lifted).
        ''' </summary>
        Public Function ThongKe_DSSinhVienKyLuat(ByVal ID_lops As String, ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Return ThongKe("STU_ThongKe_DSSinhVienKyLuat", ID_lops, ID_he, ID_khoa, Khoa_hoc)
        End Function

        ''' <summary>As ThongKe_DSSinhVienKyLuat, only the wrongdoings that involved drugs.</summary>
        Public Function ThongKe_DSSV_LienQuan_MaTuy(ByVal ID_lops As String, ByVal ID_he As Integer, ByVal ID_khoa As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Return ThongKe("STU_ThongKe_DSSinhVienKyLuat", ID_lops, ID_he, ID_khoa, Khoa_hoc, New SqlParameter("@Ma_tuy", 1))
        End Function
    End Class
End Namespace
