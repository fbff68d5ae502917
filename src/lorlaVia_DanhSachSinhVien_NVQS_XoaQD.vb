' Fills a combo box with the distinct non-null So_Dk_NVQS values from STU_HoSoSinhVien when the
' form opens. On a confirmed click, it clears So_Dk_NVQS and Ngay_Dk_NVQS on every student row
' whose value equals the combo text. Any exception in either step is shown as a message instead of
' propagating.
Imports ESS.Bussines
Public Class lorlaVia_DanhSachSinhVien_NVQS_XoaQD
    Dim cls As New DanhMuc_Bussines
    Private Sub lorlaVia_DanhSachSinhVien_NVQS_XoaQD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim strSQL As String = "SELECT DISTINCT So_Dk_NVQS FROM STU_HoSoSinhVien WHERE So_Dk_NVQS IS NOT NULL ORDER BY So_Dk_NVQS"
            Dim dt = cls.LoadDanhMuc(strSQL)
            FillCombo(cmbSoDangKyNVQS, dt)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmbXoa_Click(sender As Object, e As EventArgs) Handles cmbXoa.Click
        Try
            Dim result = Thongbao("Bạn có muốn xóa đăng ký NVQS không?", MsgBoxStyle.OkCancel, "Thông báo", ContentAlignment.MiddleCenter)
            ' Any answer other than OK leaves the records untouched.
            If result = MsgBoxResult.Ok Then
                ' Single quotes in the combo text are doubled so the text stays inside the SQL
                ' string literal; matching uses the current combo text, not a list index.
                Dim strSQL As String = "UPDATE Stu_HoSoSinhVien SET So_Dk_NVQS = null, Ngay_Dk_NVQS = null WHERE  So_Dk_NVQS = '" & Replace(cmbSoDangKyNVQS.Text, "'", "''") & "'"
                Dim dt = cls.LoadDanhMuc(strSQL)
                Thongbao("Xóa thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
