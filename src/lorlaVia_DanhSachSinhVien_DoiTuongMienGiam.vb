' Lists the currently studying students of the classes picked in the tree and lets the user tick
' rows to assign or remove a fee-exemption category, print or export the list, or print a
' confirmation form for one student. Picking a tree node loads students into mdtSinhVien, and
' LoadDanhSach_SinhVien turns a copy of that table into the view bound to the grid. Save, delete,
' print and select-all all read that grid view and its Chon column. Save and delete then rerun the
' tree handler to reload from the business layer. mLoader stops the filter radio buttons from
' rebuilding the grid until Load has finished.
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSUtility
Imports ESSConnect
Imports ESSReports
Imports DevExpress.XtraGrid
Public Class lorlaVia_DanhSachSinhVien_DoiTuongMienGiam
    ''' <summary>
    ''' Last student table loaded for the selected classes; the filter radio buttons rebuild the
    ''' grid from it without a new query, so it stays Nothing until a class is picked.
    ''' </summary>
    Dim mdtSinhVien As DataTable
    ''' <summary>
    ''' Set True only at the end of Load, so CheckedChanged events raised while the form initialises
    ''' do not rebuild the grid.
    ''' </summary>
    Dim mLoader As Boolean = False

    Private Sub lorlaVia_DoiTuongChinhSach_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' A new brush is made on each paint and disposed right after the fill, with the gradient
        ' running at 90 degrees from gBgColor1 to gBgColor2 over the full form size.
        Dim bgBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(bgBrush, 0, 0, Me.Width, Me.Height)
        bgBrush.Dispose()
    End Sub

    Private Sub lorlaVia_DoiTuongChinhSach_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objDMBus As New DanhMuc_Bussines
        Dim dtDM As New DataTable

        ' The combo gets ID and name pairs, and its SelectedValue is the category ID that save
        ' writes for each ticked student.
        dtDM = objDMBus.DanhMuc_Load("STU_DoiTuongMienGiam", "ID_doi_tuong_mien_giam", "Doi_tuong_mien_giam")
        FillCombo(cmbID_doi_tuong, dtDM)

        trvLop.HienThi_ESSTreeView()

        '******Phân quyền thao tác*********
        '----------------------------------
        SetQuyenTruyCap(cmdSave, Nothing, Nothing, cmdDelete)

        mLoader = True
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' No class list means nothing selected, so the grid keeps whatever it showed before.
        If trvLop.ID_lop_list = "" Then Exit Sub
        Dim objSinhVienBus As New DanhSachSinhVien_Bussines(trvLop.ID_lop_list, False)
        mdtSinhVien = objSinhVienBus.Danh_sach_sinh_vien_Dang_hoc()
        grcDanhSach.DataSource = LoadDanhSach_SinhVien(mdtSinhVien)

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Validation runs first, then only rows in the current view are visited, so students
        ' hidden by the "not yet set" filter are never updated even if ticked earlier.
        If Not CheckInputData() Then Exit Sub
        Dim objHoSoBus As New HoSo_Bussines
        Dim dv As DataView = grvDanhSach.DataSource

        If dv Is Nothing OrElse dv.Count <= 0 Then Exit Sub
        For i As Integer = 0 To dv.Count - 1
            If dv(i)("Chon") Then
                objHoSoBus.CapNhat_ESSHoSoDTMienGiam(cmbID_doi_tuong.SelectedValue, dv(i)("ID_sv"))

            End If
        Next

        Thongbao("Đã cập nhật đối tượng thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        ' Rebuilds the grid from a fresh query, so the updated categories appear and the ticks on
        ' the old copy are discarded.
        trvLop_Select()
    End Sub
    '------------------------------------------------------------------------------------------------------
    Private Sub cmdXoa_ESSClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        If Thongbao("Bạn có muốn xóa đối tượng không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then Exit Sub

        Dim dv As DataView = grvDanhSach.DataSource
        If dv Is Nothing OrElse dv.Count <= 0 Then Exit Sub
        Dim objHoSoBus As New HoSo_Bussines
        Dim strMa_sv As String = ""

        ' Each ticked student's category record is removed and its Ma_sv is appended with a
        ' trailing space, so two rows give a log text such as "SV01 SV02 ".
        For i As Integer = 0 To dv.Count - 1
            If dv(i)("Chon") Then
                objHoSoBus.Xoa_ESSHoSoDTMienGiam(dv(i)("ID_sv"))
                strMa_sv += dv(i)("Ma_sv").ToString + " "
            End If
        Next

        Dim strNoi_dung_Log = ""
        strNoi_dung_Log = "Xóa đối tượng chính sách của các sv : " & strMa_sv
        ' The log entry is written once after the loop, even when no row was ticked, in which case
        ' the student list part is empty.
        SaveLog(LoaiSuKien.Sua, strNoi_dung_Log)

        Thongbao("Đã xóa đối tượng thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        trvLop_Select()
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Try
            Dim dv As New DataView
            dv = grvDanhSach.DataSource
            ' Only rows in the current filtered view are printed; an empty view exits before the
            ' cursor changes.
            If dv.Count = 0 Then Exit Sub

            Cursor = Cursors.WaitCursor

            Dim strHeader As String = ""
            Dim strKhoa_hoc As String = ""
            Dim strLop As String = ""
            Dim strMa_sv As String = ""
            Dim strHo_ten As String = ""
            Dim strHe_dao_tao As String = ""
            Dim strChuyen_nganh As String = ""

            strHeader = "DANH SÁCH SINH VIÊN XÁC ĐỊNH ĐỐI TƯỢNG TUYỂN SINH"
            If trvLop.Ten_lop <> "" Then strLop = "Lớp: " & trvLop.Ten_lop.ToUpper
            ' Only a positive course year goes into the header; zero leaves that line blank.
            If trvLop.Khoa_hoc > 0 Then strKhoa_hoc = "Khóa học: " & trvLop.Khoa_hoc

            If trvLop.Ten_he <> "" Then strHe_dao_tao = "Hệ đào tạo: " & trvLop.Ten_he
            If trvLop.Chuyen_nganh <> "" Then strChuyen_nganh = "C.Ngành: " & trvLop.Chuyen_nganh


            ' Init clears earlier column definitions before the seven columns are added. The STT
            ' and Ghi_chu columns have an empty bound field, and Ngay_sinh is formatted as
            ' day/month/year.
            ReportModel.Init()
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 70, "Ma_sv", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 140, "Ho_ten", "", DevExpress.XtraPrinting.TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 70, "Ten_lop", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Doi_tuong_mien_giam", New CellReport("Tên đối tượng", 180, "Doi_tuong_mien_giam", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ghi_chu", New CellReport("Ghi chú", 40, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))

            ' strMa_sv and strHo_ten are still empty here, so those header slots print blank.
            Dim rpt As New ESSReports.Garvilin_Report_WELLERIO(dv, System.Drawing.Printing.PaperKind.A4, False, New System.Drawing.Printing.Margins(45, 30, 30, 30), 20, strHeader, strHe_dao_tao, strChuyen_nganh, strMa_sv, strHo_ten, strLop, strKhoa_hoc, "", "", "", True, 10, 10, "")
            ESSReports.ReportModel2.PrintXtraReport_v2(rpt, False)
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on the error path too, since the wait cursor may already be set
            ' when the exception occurs.
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            ' Only a missing data source is refused; an empty list is still passed to the export.
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If

            Call ExportToExcel(grvDanhSach)

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub optAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        Try
            Dim dv As New DataView
            dv = grvDanhSach.DataSource
            If dv.Count = 0 Then Exit Sub

            For i As Integer = 0 To dv.Count - 1
                ' Writes the checkbox state into every row visible in the view, and so into the
                ' copied table behind it. Hidden rows keep their old value.
                dv.Item(i)("Chon") = optAll.Checked
            Next

            ' Rebinding the same view makes the grid show the new ticks.
            grcDanhSach.DataSource = dv
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub optChua_xac_dinhDT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optChua_xac_dinhDT.CheckedChanged, optXac_dinhDT.CheckedChanged
        If Not mLoader Then Exit Sub
        ' Both filter radio buttons share this handler. It rebuilds from the cached table, so
        ' ticks made on the previous view are lost because each rebuild starts from a new copy.
        grcDanhSach.DataSource = LoadDanhSach_SinhVien(mdtSinhVien)
    End Sub

    Private Function LoadDanhSach_SinhVien(ByVal dtSinhVien As DataTable) As DataView
        Dim dv As New DataView
        If dtSinhVien Is Nothing Then Return dv
        ' Working on a copy keeps the row filter and the grid's tick edits away from mdtSinhVien.
        Dim dt As DataTable = dtSinhVien.Copy

        If trvLop.ID_lop_list Is Nothing Then Return dv
        If trvLop.ID_lop_list = "" Then Return dv
        dv = dt.DefaultView
        ' With the "not yet set" option checked, only rows whose category ID is 0 remain.
        ' Otherwise every loaded row is shown.
        If optChua_xac_dinhDT.Checked Then
            dv.RowFilter = "ID_doi_tuong_mien_giam = 0"
        End If
        ' Rows cannot be added or removed through the grid, but they stay editable so the Chon
        ' column can be ticked.
        dv.AllowDelete = False
        dv.AllowEdit = True
        dv.AllowNew = False

        Return dt.DefaultView
    End Function

    Private Function CheckInputData() As Boolean
        Dim oControlFocus As Control = Nothing

        ' Disposing the previous provider clears error icons left from an earlier failed check.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()
        ' Two separate checks reject an empty selection and a negative category ID with the same
        ' message.
        If cmbID_doi_tuong.SelectedValue Is Nothing Then
            SetErrPro(cmbID_doi_tuong, ErrorProvider1, "Bạn hãy chọn loại đối tượng !", ErrorIconAlignment.MiddleLeft)
            If oControlFocus Is Nothing Then oControlFocus = cmbID_doi_tuong
        End If
        If cmbID_doi_tuong.SelectedValue < 0 Then
            SetErrPro(cmbID_doi_tuong, ErrorProvider1, "Bạn hãy chọn loại đối tượng !", ErrorIconAlignment.MiddleLeft)
            If oControlFocus Is Nothing Then oControlFocus = cmbID_doi_tuong
        End If

        ' A non-null control means at least one check failed; focus moves to the first failing
        ' control and the method returns False.
        If Not (oControlFocus Is Nothing) Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            oControlFocus.Focus()
        Else : CheckInputData = True
        End If
    End Function

    Private Sub btnDonMienGiam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonMienGiam.Click
        Try
            If grvDanhSach.DataSource Is Nothing Then Exit Sub
            Dim objDM_bus As New DanhMuc_Bussines
            ' Answering yes records a print entry for the focused student with the current user
            ' and form code BM01-CTSV. The report is shown whichever answer is given.
            If Thongbao("Bạn có muốn cập nhật vào nhật ký Quản lý thông tin In giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                objDM_bus.Execute("INSERT STU_XacNhan_InVB (ID_SV,UserID,Ma_Mau,Ngay_in) VALUES (" & CInt(grvDanhSach.GetFocusedRowCellValue("ID_sv")) & "," & gobjNguoiDung.UserID & ",'BM01-CTSV',getDate())")

            End If
            Dim objHoSoBus As New HoSo_Bussines
            Cursor = Cursors.WaitCursor


            Dim strHeader As String = "GIẤY XÁC NHẬN"
            ' Uses only the focused row, not the Chon ticks, both for the document title data and
            ' for the report query.
            Dim strTen_dt As String = grvDanhSach.GetFocusedRowCellValue("Ten_dt").ToString()
            Dim dt As DataTable = objHoSoBus.HienThi_ESSHoSo_Report_Load(grvDanhSach.GetFocusedRowCellValue("ID_sv"))
            Dim frm As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rptSTU_DonXinMienGiamHocPhi", dt.DefaultView, strHeader, strTen_dt, "", "", "", "", "")
            frm.ShowDialog(False)

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnsynch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsynch.Click
        Try

            ' The sync dialog opens modally, and any exception from it is swallowed without a
            ' message.
            Dim ofrm As New lorlaVia_DongBoTaiChinh_MienGiam
            ofrm.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnNhapKhau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhapKhau.Click
        ' The import dialog opens modally, and the grid is not reloaded afterward, so imported
        ' categories appear only after the next class selection.
        Dim frm As New lorlaVia_ImportDoiTuongMienGiam
        frm.ShowDialog()
    End Sub

End Class
