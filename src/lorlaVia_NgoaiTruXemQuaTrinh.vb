' Shows one student's residence records (from/to dates, address, phone, room, notes, status) in a
' grid and lets the user edit or delete a record. The caller opens the form through the ShowDialog
' overload, which stores the student ID and name before the form loads. Both edit and delete read
' the selected row from the grid's DataView, pass it on to the business class or to the edit
' dialog, and then rebuild the grid. After a delete, the first remaining record is set back to
' status 1.
Imports ESS.Objects
Imports ESS.Bussines
Imports System.Drawing.Drawing2D

Public Class lorlaVia_NgoaiTruXemQuaTrinh
    ''' <summary>
    ''' Set only by the ShowDialog overload. Load and every reload query by this ID, so the form
    ''' must be opened through that overload.
    ''' </summary>
    Dim mID_sv As String = ""
    Dim mHo_ten As String = ""
    Dim clsNoiNgoaiTru As New NoiNgoaiTru_Bussines

    ''' <summary>
    ''' Order matters here, because the grid must be set up before it is filled, and access rights
    ''' are applied to the edit and delete buttons last.
    ''' </summary>
    Private Sub lorlaVia_NgoaiTru_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            lblTen.Text = "Họ và Tên : " & mHo_ten
            SetUpDataGridView(grdThongTinNgoaiTru)
            loadDanhSachCacLanngoaiTru()
            SetQuyenTruyCap(Nothing, Nothing, cmdEdit, cmdDelete)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub lorlaVia_NgoaiTru_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Paints a vertical gradient, at 90 degrees, from gBgColor1 to gBgColor2 across the whole
        ' form.
        Using myBrush As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim clsCapNhatNgoaiTru As New ESSNoiNgoaiTru
        Dim sdvGrid As DataView = grdThongTinNgoaiTru.DataSource
        ' If the filtered view has no rows, the method returns without any message.
        If sdvGrid.Count <= 0 Then
            Exit Sub
        End If

        Dim index As Integer = grdThongTinNgoaiTru.CurrentRow.Index
        If index < 0 Then
            Thongbao("Bạn chưa chọn sinh viên!", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If

        clsCapNhatNgoaiTru.ID_sv = sdvGrid(index)("ID_sv")
        clsCapNhatNgoaiTru.Tu_ngay = sdvGrid(index)("Tu_ngay")
        ' Unlike Tu_ngay, this value is converted to a string, so an empty cell becomes a string
        ' rather than being assigned directly.
        clsCapNhatNgoaiTru.Den_ngay = sdvGrid(index)("Den_ngay").ToString
        ' Prefixes "0" to the room ID, so 12 becomes "012".
        clsCapNhatNgoaiTru.ID_phong_ktx = "0" & sdvGrid(index)("ID_phong_ktx")
        clsCapNhatNgoaiTru.Dia_chi = sdvGrid(index)("Dia_chi")
        clsCapNhatNgoaiTru.Dien_thoai = sdvGrid(index)("Dien_thoai")
        clsCapNhatNgoaiTru.Ten_chu_ho = sdvGrid(index)("Ten_chu_ho")
        clsCapNhatNgoaiTru.Ghi_chu = sdvGrid(index)("Ghi_chu")
        clsCapNhatNgoaiTru.Trang_thai = sdvGrid(index)("Trang_thai")
        clsCapNhatNgoaiTru.ID_phuong = sdvGrid(index)("ID_phuong")

        Dim frm As New lorlaVia_NgoaiTruSua
        ' The grid is reloaded after the edit dialog closes, so any saved change shows up.
        frm.ShowDialog(sdvGrid(index)("ID_sv"), mHo_ten, clsCapNhatNgoaiTru)
        Call loadDanhSachCacLanngoaiTru()
        Thongbao("Đã cập nhật thành công!", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim sdvGrid As DataView = grdThongTinNgoaiTru.DataSource
        If sdvGrid.Count <= 0 Then
            Exit Sub
        End If

        Dim index As Integer = grdThongTinNgoaiTru.CurrentRow.Index
        If index < 0 Then
            Thongbao("Bạn chưa chọn sinh viên!", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If

        If Thongbao("Bạn có muốn xóa không?", MsgBoxStyle.OkCancel, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Ok Then
            ' A record is identified by the student ID together with its start date.
            clsNoiNgoaiTru.Xoa_ESSNoiNgoaiTru(sdvGrid(index)("ID_sv"), sdvGrid(index)("Tu_ngay"))
            Call loadDanhSachCacLanngoaiTru()
            ' Queries the unfiltered table, so a row with an empty address can still be the first
            ' row that gets status 1.
            Dim dtb As DataTable = clsNoiNgoaiTru.loadNoiNgoaiTruSinhVien(mID_sv)
            If dtb.Rows.Count > 0 Then
                clsNoiNgoaiTru.CapNhat_ESSNoiNgoaiTru_TrangThai(mID_sv, dtb.Rows(0)("Tu_ngay"), 1)
            End If
            Thongbao("Đã xóa thành công!", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Base ShowDialog raises Load, so both fields are already set when Load reads them.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal ID_sv As String, ByVal Ho_ten As String)
        mID_sv = ID_sv
        mHo_ten = Ho_ten
        MyBase.ShowDialog()
    End Sub

    Sub loadDanhSachCacLanngoaiTru()
        Dim dtb As DataTable = clsNoiNgoaiTru.loadNoiNgoaiTruSinhVien(mID_sv)
        Dim dataView As DataView = dtb.DefaultView
        ' Rows with an empty address are hidden, and edit and delete only see the rows in this
        ' view.
        dataView.RowFilter = "Dia_chi <> ''"
        grdThongTinNgoaiTru.DataSource = dataView
    End Sub
End Class
