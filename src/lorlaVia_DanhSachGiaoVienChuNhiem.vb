' Shows classes with their homeroom teachers in a grid whose teacher column uses a lookup editor.
' On load the lookup gets the teacher list and the grid is filled from Lop_Bussines. The save
' button writes every row's teacher back one class at a time and reloads the grid, and the export
' button sends the grid to Excel.
Imports DevExpress.XtraEditors
Imports ESS.Bussines
Public Class lorlaVia_DanhSachGiaoVienChuNhiem
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            If grcDanhSach Is Nothing Then
                Call Thongbao("Không có dữ liệu", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Call ExportToExcel(grcDanhSach, "")
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub lorlaVia_DanhSachGiaoVienChuNhiem_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim objBussiness As New DanhMuc_Bussines()
            Dim dtGiaoVien As DataTable
            ' Each display name has the teacher code in parentheses, for example "Name (GV01)".
            dtGiaoVien = objBussiness.LoadDanhMuc("SELECT ID_cb, CONCAT(Ho_ten, ' (', Ma_cb, ')') Ho_ten FROM PLAN_GiaoVien")
            Dim drw As DataRow
            ' Adds a row with ID_cb 0 and empty text so the lookup offers a blank choice alongside
            ' the real teachers.
            drw = dtGiaoVien.NewRow
            drw("ID_cb") = 0
            drw("Ho_ten") = ""
            dtGiaoVien.Rows.Add(drw)
            RepositoryItemLookUpEdit1.DataSource = dtGiaoVien

            Call Load_du_lieu()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Load_du_lieu()
        Dim objBussiness As New Lop_Bussines()
        ' Runs on load and again after saving, so the grid shows what the business layer returns
        ' after the updates.
        grcDanhSach.DataSource = objBussiness.DachSachGiaoVienChuNhiem()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Try
            Dim obj As New Lop_Bussines

            ' If an update fails partway through the loop, the rows before it are already written
            ' when the catch shows the error.
            Dim dt As DataView = grvDanhSach.DataSource
            For i = 0 To dt.Count - 1
                ' CInt throws on a null class id, which stops the loop; the teacher id is passed
                ' as text.
                obj.CapNhap_GiaoVienChuNhiem(CInt(dt.Item(i).Item("ID_lop")), dt.Item(i).Item("ID_cb").ToString())
            Next
            Call Thongbao("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Call Load_du_lieu()
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub RepositoryItemLookUpEdit1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RepositoryItemLookUpEdit1.KeyPress
    End Sub
End Class
