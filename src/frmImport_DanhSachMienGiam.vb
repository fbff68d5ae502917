Imports ESS.Bussines

''' <summary>
''' Imports the students of a tuition-exemption decision from an Excel sheet with the columns Ma_sv
''' and Ma_dt (the category's code), and Phan_tram or So_tien where the category's percentage does
''' not apply: Nhập gives them in dt_ and sets Tag to 1.
''' </summary>
Public Class frmImport_DanhSachMienGiam
    Inherits frmImportExcel

    Public dt_ As DataView

    Public Sub New()
        Text = "Nhập danh sách miễn giảm học phí"
    End Sub

    Private Sub btnNhap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNhap.Click
        If dtSheet Is Nothing OrElse Not dtSheet.Columns.Contains("Ma_sv") OrElse Not dtSheet.Columns.Contains("Ma_dt") Then
            Thongbao("Hãy chọn trang tính có các cột Ma_sv, Ma_dt", MsgBoxStyle.Information, "Thông báo")
            Return
        End If
        Dim dt As DataTable = New DanhSachMienGiamHocPhi_Bussines().DanhSach_SinhVien(ID_svs())
        Dim dtDoiTuong As DataTable = New DanhMuc_Bussines().DanhMuc_Load("Select ID_dt,Ma_dt,Ten_dt,Phan_tram_mien_giam FROM dmDoiTuongMienGiam")
        For Each r As DataRow In dt.Rows
            Dim sheetRow As DataRow = DongSheet(r("Ma_sv"))
            Dim doiTuong As DataRow = dtDoiTuong.Rows.Cast(Of DataRow).FirstOrDefault(Function(d) d("Ma_dt").ToString() = sheetRow("Ma_dt").ToString().Trim())
            If doiTuong IsNot Nothing Then
                r("ID_dt") = doiTuong("ID_dt").ToString()
                r("Phan_tram") = doiTuong("Phan_tram_mien_giam").ToString()
            End If
            For Each col In {"Phan_tram", "So_tien"}
                If dtSheet.Columns.Contains(col) AndAlso sheetRow(col).ToString() <> "" Then r(col) = sheetRow(col).ToString()
            Next
        Next
        dt_ = dt.DefaultView
        Tag = 1
        Close()
    End Sub
End Class
