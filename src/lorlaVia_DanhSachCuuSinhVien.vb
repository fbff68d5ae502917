' Shows a grid of former students and lets the user add, import, edit, delete and export entries.
' The Load handler fetches a table from a business object, binds it to the grid and puts the row
' count in the caption. The other handlers call it directly with Nothing arguments to refresh the
' grid. The add and import dialogs report a change by setting their Tag to 1. Edit writes three
' columns of every row back by Id_sv, delete removes ticked rows by ID_ds, and export sends the
' grid to Excel.
Imports ESS.Objects
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Imports System.Data.SqlClient
Imports System.Data
Public Class lorlaVia_DanhSachCuuSinhVien

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' The dialog gets Nothing as its constructor argument. After ShowDialog returns, a Tag
            ' of 1 means records changed and the grid is reloaded; any other value leaves the grid
            ' as it is.
            Dim obj As New lorlaVia_DanhSachCuuSinhVien_ThemMoi(Nothing)
            obj.ShowDialog()
            If obj.Tag = 1 Then
                lorlaVia_DanhSachCuuSinhVien_Load(Nothing, Nothing)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    ''' <summary>
    ''' Each call rebinds the grid to a freshly loaded table, so any unsaved edits in the grid are
    ''' dropped. For example, 42 rows give the caption ending ":42".
    ''' </summary>
    Private Sub lorlaVia_DanhSachCuuSinhVien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mBus As New ESS.Bussines.DanhSachCuuSinhVien_Bussines()
        Dim dt As DataTable
        dt = mBus.Load_DanhSachCuuSinhVien()
        grvDanhSach.ViewCaption = "DANH SÁCH CỰU HS, SV, NCS:" & dt.Rows.Count
        grcDanhSach.DataSource = dt
    End Sub


    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Try
            Dim obj As New lorlaVia_Import_DanhSachCuuSinhVien

            obj.ShowDialog()
            If obj.Tag = 1 Then
                lorlaVia_DanhSachCuuSinhVien_Load(Nothing, Nothing)
            End If

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            ' This cast relies on the DataSource being the DataTable bound by the Load handler.
            Dim dt As DataTable = grcDanhSach.DataSource
            Dim msql As String
            Dim mHoSo As New ESS.Bussines.ChuyenDuLieu_Bussines()

            ' Every row in the table is written, changed or not, one UPDATE per row. Single quotes
            ' are doubled, so O'Neil becomes O''Neil inside the N'...' literal.
            For Each Row In dt.Rows
                msql = " UPDATE STU_HoSoSinhVien SET "

                msql = msql & " Co_quan_cong_tac =  N'" & Replace(Row("Co_quan_cong_tac").ToString(), "'", "''") & "', "
                msql = msql & " Dia_chi_co_quan =  N'" & Replace(Row("Dia_chi_co_quan").ToString(), "'", "''") & "', "
                msql = msql & " Chuc_vu_can_bo =  N'" & Replace(Row("Chuc_vu_can_bo").ToString(), "'", "''") & "' "


                msql = msql & " WHERE Id_sv = '" & Replace(Row("Id_sv").ToString(), "'", "''") & "'"

                If msql <> " UPDATE STU_HoSoSinhVien SET " Then
                    mHoSo.CapNhat_ESSHoSo(msql)
                End If
            Next
            ' This runs only if every update succeeds. If one throws, the rows before it stay
            ' updated and the exception text is shown instead.
            Thongbao("Bạn đã cập nhật dữ liệu thành công !", vbInformation + vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation + vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Answering No returns before any deletion.
            If Thongbao("Bạn chắc chắn muốn xóa sinh viên đã chọn ra khổi danh sách", vbYesNo, "Thông báo", ContentAlignment.MiddleCenter) = vbNo Then
                Return
            End If
            Dim mBus As New ESS.Bussines.DanhSachCuuSinhVien_Bussines()
            Dim dv As DataView
            ' Rows are read through the view's DataView, so indexes follow the view's rows rather
            ' than the underlying table's order.
            dv = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1
                ' Only rows with Chon ticked are deleted, one call per row by ID_ds. An exception
                ' ends the loop with a message, and deletions already sent stay done.
                If dv(i)("Chon") Then
                    Dim id As Integer = dv(i)("ID_ds")
                    mBus.Delete_DanhSachCuuSinhVien(id)
                End If
            Next
            ' The list is reloaded after the message, so deleted rows disappear from the grid.
            Thongbao("Xóa danh sách thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            'Cập nhật lại danh sách
            lorlaVia_DanhSachCuuSinhVien_Load(Nothing, Nothing)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' The check is made on the view's DataSource before the grid control is passed to the
            ' export helper.
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
            ExportToExcel(grcDanhSach, "")
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
