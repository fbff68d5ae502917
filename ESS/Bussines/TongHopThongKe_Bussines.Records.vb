Namespace ESS.Bussines
    Partial Public Class TongHopThongKe_Bussines
        ''' <summary>
        ''' The number of students studying now in each class (Ten_he, Khoa_hoc, Ten_lop, So_luong),
        ''' of the programme and cohort given (0: all); the lists keep no terms, so the school year
        ''' and term name the count only.
        ''' </summary>
        Public Function ThongKe_SoLuongSinhVien_TheoLop(ByVal ID_he As Integer, ByVal Nam_hoc As Integer, ByVal Hoc_ky As Integer, ByVal Khoa_hoc As Integer) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("Ten_he", GetType(String))
            dt.Columns.Add("Khoa_hoc", GetType(Integer))
            dt.Columns.Add("Ten_lop", GetType(String))
            dt.Columns.Add("So_luong", GetType(Integer))
            For Each g In New DanhSachSinhVien_Bussines("", True).Danh_sach_sinh_vien_Dang_hoc().Rows.Cast(Of DataRow)().
                    Where(Function(r) (ID_he = 0 OrElse CInt(r("ID_he")) = ID_he) AndAlso (Khoa_hoc = 0 OrElse CInt(r("Khoa_hoc")) = Khoa_hoc)).
                    GroupBy(Function(r) CInt(r("ID_lop")))
                dt.Rows.Add(g.First()("Ten_he"), g.First()("Khoa_hoc"), g.First()("Ten_lop"), g.Count())
            Next
            Return dt
        End Function
    End Class
End Namespace
