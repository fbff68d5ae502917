Imports ESS.Bussines
Imports ESS.Objects

''' <summary>
''' The student search of the dormitory's move-in (lorlaVia_DanhSachSinhVienKTX): as
''' lorlaVia_TimKiemSinhVien, leaving out, with ktx, the students living in the dormitory now and,
''' when mId_gioi_tinh is 0 or more, those of the other gender; on Chọn, dvSV holds the ticked
''' students (ID_sv, Ho_ten, Ten_lop ...) and Tag is 1.
''' </summary>
Public Class lorlaVia_SearchSinhVien
    Inherits lorlaVia_TimKiemSinhVien

    Public Property ktx As Boolean
    Public Property mId_gioi_tinh As Integer = -1

    Private Sub lorlaVia_SearchSinhVien_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim dt As DataTable = CType(grdDanhSach.DataSource, DataView).Table
        Dim dang_o As New HashSet(Of Integer)
        If ktx Then
            For Each r As DataRow In New PhongKyTucXa_BLL().DanhSachSinhVienKTX(New PhongKyTucXa, "", True).Rows
                dang_o.Add(CInt(r("ID_sv")))
            Next
        End If
        For Each r As DataRow In dt.Rows.Cast(Of DataRow).ToList()
            If dang_o.Contains(CInt(r("ID_sv"))) OrElse (mId_gioi_tinh >= 0 AndAlso Not mId_gioi_tinh.Equals(r("ID_gioi_tinh"))) Then r.Delete()
        Next
        dt.AcceptChanges()
    End Sub

    Public ReadOnly Property dvSV As DataView
        Get
            Return New DataView(CType(grdDanhSach.DataSource, DataView).Table, "Chon = true", "", DataViewRowState.CurrentRows)
        End Get
    End Property
End Class
