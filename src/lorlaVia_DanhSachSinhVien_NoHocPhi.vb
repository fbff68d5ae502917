''' <summary>
''' Maintains per-student tuition-debt flags for a chosen class list. Selecting a node in the class
''' tree loads the currently studying students into the grid. Save, delete and import each reload
''' that list through the same selection handler, so the grid then shows what was written. Save
''' copies each row's No_hoc_phi checkbox into both No_hoc_phi and Check_trang_thai_dang_ky_hoc.
''' Delete clears both flags only for rows ticked in Chon and logs their student codes. mLoader
''' stays False until Load completes, which keeps the option handler from reloading early.
''' </summary>
Public Class lorlaVia_DanhSachSinhVien_NoHocPhi
    Dim mdtSinhVien As DataTable
    Dim mLoader As Boolean = False
    Dim clsDM As New ESS.Bussines.DanhMuc_Bussines
    Private Sub lorlaVia_DoiTuongChinhSach_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Angle 90 makes the gradient run vertically from gBgColor1 to gBgColor2 across the whole
        ' form, and the brush is disposed right after the fill.
        Dim b As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(b, 0, 0, Me.Width, Me.Height)
        b.Dispose()
    End Sub
    Private Sub lorlaVia_DanhSachSinhVien_NoHocPhi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        trvLop.HienThi_ESSTreeView()
        ' Access rights are applied to the save and delete buttons, and the two middle slots get
        ' Nothing.
        Call SetQuyenTruyCap(cmdSave, Nothing, Nothing, cmdDelete)
        mLoader = True
    End Sub
    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_

        ' An empty class list means no class is selected, so the grid keeps whatever it showed
        ' before.
        If trvLop.ID_lop_list = "" Then Exit Sub
        Dim cls As New ESS.Bussines.DanhSachSinhVien_Bussines(trvLop.ID_lop_list, False)
        mdtSinhVien = cls.Danh_sach_sinh_vien_Dang_hoc()
        grcDanhSach.DataSource = mdtSinhVien
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Not CheckInputData() Then Exit Sub
        Dim dtData As DataView
        dtData = grvDanhSach.DataSource
        If dtData Is Nothing OrElse dtData.Count <= 0 Then Exit Sub
        For i As Integer = 0 To dtData.Count - 1
            ' Both columns follow the same checkbox: a ticked row gets 1 in both and an unticked
            ' row gets 0 in both, so every listed student is rewritten, not only the rows that
            ' changed.
            If dtData(i).Item("No_hoc_phi") Then
                clsDM.Execute("UPDATE STU_DanhSach SET No_hoc_phi=1, Check_trang_thai_dang_ky_hoc = 1 WHERE ID_sv=" & dtData(i).Item("ID_sv"))
            Else
                clsDM.Execute("UPDATE STU_DanhSach SET No_hoc_phi=0, Check_trang_thai_dang_ky_hoc = 0 WHERE ID_sv=" & dtData(i).Item("ID_sv"))
            End If
        Next
        Thongbao("Cập nhật thông tin nợ học phí thành công !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        ' Reloading shows the values just stored.
        Call trvLop_Select()
    End Sub
    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Thongbao("Bạn có muốn xóa thông tin nợ học phí không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then Exit Sub
        Dim dtData As DataView
        dtData = grvDanhSach.DataSource
        If dtData Is Nothing OrElse dtData.Count <= 0 Then Exit Sub
        Dim strLog As String = ""
        For i As Integer = 0 To dtData.Count - 1
            ' Only rows ticked in Chon are cleared, and strLog collects their Ma_sv codes with a
            ' trailing space each, so two ticked rows give "SV01 SV02 ".
            If dtData(i).Item("Chon") Then
                clsDM.Execute("UPDATE STU_DanhSach SET No_hoc_phi=0, Check_trang_thai_dang_ky_hoc =0 WHERE ID_sv=" & dtData(i).Item("ID_sv"))
                strLog += dtData(i).Item("Ma_sv").ToString & " "
            End If
        Next

        ' An empty strLog means no row was ticked, so nothing is logged or reloaded and the user
        ' is asked to pick students.
        If strLog <> "" Then
            Dim Log As String = ""
            Log = "Xóa TT NHP thành công : " & strLog
            SaveLog(LoaiSuKien.Sua, Log)
            Thongbao("Đã xóa thông tin nợ HP thành công!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Call trvLop_Select()
        Else
            Thongbao("Bạn hãy chọn sinh viên để xóa thông tin nợ học phí!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End If

    End Sub
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            ' Any exception raised while exporting is caught below and shown as a message rather
            ' than closing the form.
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                ExportToExcel(grvDanhSach)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub optAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        Try
            Dim dtData As New DataView
            dtData = grvDanhSach.DataSource
            ' When the grid has no data source, dtData is Nothing and reading Count throws, and
            ' the Catch below reports that as a message.
            If dtData.Count = 0 Then
                Exit Sub
            End If
            Dim i As Integer
            For i = 0 To dtData.Count - 1
                ' Every row's Chon follows optAll, so the delete button then acts on all of the
                ' listed students or on none.
                dtData(i).Item("Chon") = optAll.Checked
            Next
            grcDanhSach.DataSource = dtData
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub optChua_xac_dinhDT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Changes raised before Load has finished are ignored, since no class may be selected yet.
        If Not mLoader Then Exit Sub
        Call trvLop_Select()
    End Sub
    Private Function CheckInputData() As Boolean
        Dim ctl As Control = Nothing
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()
        If ctl Is Nothing Then
            CheckInputData = True
            Exit Function
        End If
        Beep()
        Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        CheckInputData = False
        ctl.Focus()
    End Function

    Private Sub btnNhapKhau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhapKhau.Click
        ' The import dialog is modal, so the list is reloaded only after it closes, picking up any
        ' imported debt flags.
        Dim frm As New lorlaVia_ImportNoHocPhi
        frm.ShowDialog()
        Call trvLop_Select()
    End Sub
End Class
