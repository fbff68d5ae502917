' Lets the user set or clear a category from the dmDoiTuongHocBong table for students in the
' classes picked in trvLop. Selecting a tree node fetches the students into mdtSinhVien.
' LoadDanhSach_SinhVien then passes that table to one of two DoiTuongTroCap_Bussines methods,
' chosen by optChua_xac_dinhDT, and binds the resulting DataView to the grid. Save and delete walk
' that bound view, act on every row whose Chon column is true, and then rebuild the view from the
' same cached table. Print and export read whatever view the grid currently holds.
Imports ESS.mdlCommon
Imports ESS.mdlMsg
Imports ESS.mdlEnumNConst
Public Class lorlaVia_DanhSachSinhVien_DoiTuongTroCap
    ''' <summary>
    ''' Cached at node selection only, so every later rebuild after save, delete or an option change
    ''' filters this same table until another node is selected.
    ''' </summary>
    Private mdtSinhVien As DataTable
    Private mID_lops As String
    ''' <summary>
    ''' Set last in Load, so option-button events raised while the form is being set up do not query
    ''' before the tree and combo are filled.
    ''' </summary>
    Private mLoader As Boolean = False

    Private Sub lorlaVia_DoiTuongTroCap_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' An angle of 90 degrees runs the gradient top to bottom, from gBgColor1 to gBgColor2,
        ' across the whole client area on every repaint.
        Using myBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub lorlaVia_DoiTuongTroCap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objDanhMuc_Bus As New ESS.Bussines.DanhMuc_Bussines
        Dim dtDoi_tuong As New DataTable
        ' Code and name are joined into one Ten_dt_hb column, so a row with code A and name B
        ' reads "(A) B".
        dtDoi_tuong = objDanhMuc_Bus.DanhMuc_Load("SELECT ID_dt_hb, '('+ Ma_dt_hb + ') ' +Ten_dt_hb AS Ten_dt_hb FROM dmDoiTuongHocBong")
        FillCombo(cmbDoi_tuong_hb, dtDoi_tuong)

        trvLop.HienThi_ESSTreeView()
        SetQuyenTruyCap(cmdSave, Nothing, Nothing, cmdDelete)
        mLoader = True
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' An empty list leaves the grid and mdtSinhVien untouched; in VB a Nothing string also
        ' compares equal to "", so Nothing is skipped here too.
        If trvLop.ID_lop_list <> "" Then
            mID_lops = trvLop.ID_lop_list
            Dim objDanhSach As New ESS.Bussines.DanhSachSinhVien_Bussines(mID_lops, False)
            mdtSinhVien = objDanhSach.Danh_sach_sinh_vien_Dang_hoc()

            grcDanhSach.DataSource = LoadDanhSach_SinhVien()
        End If
    End Sub

    Private Function LoadDanhSach_SinhVien() As DataView
        Dim dvSV_tam As New DataView
        ' Only Nothing is caught here, so when this runs from the option buttons an empty list
        ' still goes to the filter methods.
        If trvLop.ID_lop_list Is Nothing Then Return dvSV_tam
        Dim objSinhVien_DT As New ESS.Bussines.DoiTuongTroCap_Bussines(trvLop.ID_lop_list)
        If optChua_xac_dinhDT.Checked Then
            dvSV_tam = objSinhVien_DT.DanhSachChuaCoDT(mdtSinhVien)
        Else : dvSV_tam = objSinhVien_DT.DanhSachSVDT(mdtSinhVien)
        End If
        ' Rows can be edited, so the Chon tick boxes can change, but rows cannot be added or
        ' removed.
        dvSV_tam.AllowDelete = False
        dvSV_tam.AllowEdit = True
        dvSV_tam.AllowNew = False

        Return dvSV_tam
    End Function

    Private Function CheckInputData() As Boolean
        Dim ctl As System.Windows.Forms.Control = Nothing
        If ErrorProvider1 IsNot Nothing Then
            ErrorProvider1.Dispose()
        End If

        If cmbDoi_tuong_hb.SelectedValue Is Nothing Then
            SetErrPro(cmbDoi_tuong_hb, ErrorProvider1, "Bạn hãy chọn loại đối tượng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbDoi_tuong_hb
        End If

        If cmbDoi_tuong_hb.SelectedValue < 0 Then
            SetErrPro(cmbDoi_tuong_hb, ErrorProvider1, "Bạn hãy chọn loại đối tượng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbDoi_tuong_hb
        End If


        ' ctl holds the first control that failed, so focus goes back to it after the message.
        If ctl Is Nothing Then Return True
        Beep()
        Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
        ctl.Focus()
        Return False
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If Not CheckInputData() Then Return
        Dim objHoSo As New ESS.Bussines.HoSo_Bussines
        Dim objESSHoSo As ESS.Objects.ESSHoSo
        objESSHoSo = New ESS.Objects.ESSHoSo
        ' The same combo value is read again for each student in the loop below.
        objESSHoSo.ID_doi_tuong_TC = CInt(cmbDoi_tuong_hb.SelectedValue)

        Dim dvSinhVien_Tam As DataView = grvDanhSach.DataSource
        If dvSinhVien_Tam IsNot Nothing AndAlso dvSinhVien_Tam.Count > 0 Then
            For i As Integer = 0 To dvSinhVien_Tam.Count - 1
                ' Only ticked rows are written; each one costs a separate CapNhat_ESSHoSoDTTroCap
                ' call.
                If dvSinhVien_Tam(i)("Chon") Then

                    objHoSo.CapNhat_ESSHoSoDTTroCap(CInt(cmbDoi_tuong_hb.SelectedValue), CStr(dvSinhVien_Tam(i)("ID_sv")))
                End If
            Next
            ' The success message and reload happen whenever the view has rows, even if none were
            ' ticked.
            Thongbao("Đã cập nhật đối tượng thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' Rebuilding re-runs the filter picked by the option buttons against the cached
            ' mdtSinhVien.
            grcDanhSach.DataSource = LoadDanhSach_SinhVien()
        End If
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Only a No answer aborts; any other result goes on to delete.
        If Thongbao("Bạn có muốn xóa đối tượng không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then Return
        Dim dvSinhVien_Tam As DataView = grvDanhSach.DataSource
        If dvSinhVien_Tam IsNot Nothing AndAlso dvSinhVien_Tam.Count > 0 Then
            Dim objHoSo As New ESS.Bussines.HoSo_Bussines
            Dim str_ma_sv As String = ""
            For i As Integer = 0 To dvSinhVien_Tam.Count - 1
                If dvSinhVien_Tam(i)("Chon") Then
                    ' Passing -1 as the category id is how this form clears a student's category,
                    ' reusing the save call.
                    objHoSo.CapNhat_ESSHoSoDTTroCap(-1, CStr(dvSinhVien_Tam(i)("ID_sv")))
                    ' Codes are joined with a trailing space, so students SV01 and SV02 give "SV01
                    ' SV02 ".
                    str_ma_sv = str_ma_sv & dvSinhVien_Tam(i)("Ma_sv").ToString() & " "
                End If
            Next
            'Save log
            Dim sMotaSuKien As String = ""
            sMotaSuKien = "Xóa đối tượng chính sách của các sv : " & str_ma_sv
            ' The log entry is written even when nothing was ticked, with an empty code list.
            SaveLog(LoaiSuKien.Sua, sMotaSuKien)
            Thongbao("Đã xóa đối tượng thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            grcDanhSach.DataSource = LoadDanhSach_SinhVien()
        End If
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Dim dtSinhvien As New DataView

            dtSinhvien = grvDanhSach.DataSource
            ' An empty grid returns before the wait cursor is set, so nothing needs restoring.
            If dtSinhvien.Count = 0 Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            Dim sLoaiVB As String = ""
            Dim sLop As String = ""
            Dim sKhoa As String = ""
            Dim sSoQD As String = ""
            Dim sNgay_TN As String = ""
            Dim sHe_DT As String = ""
            Dim sCN As String = ""

            sLoaiVB = "DANH SÁCH SINH VIÊN XÁC ĐỊNH ĐỐI TƯỢNG TRỢ CẤP"

            ' Each header part below stays an empty string when the tree has no value for it.
            If trvLop.Ten_lop <> "" Then
                sLop = "Lớp: " & trvLop.Ten_lop.ToUpper()
            End If
            If trvLop.Khoa_hoc > 0 Then
                sKhoa = "Khóa học: " & CStr(trvLop.Khoa_hoc)
            End If
            If trvLop.Ten_he <> "" Then
                sHe_DT = "Hệ đào tạo: " & trvLop.Ten_he
            End If
            If trvLop.Chuyen_nganh <> "" Then
                sCN = "C.Ngành: " & trvLop.Chuyen_nganh
            End If

            ' The columns are keyed by name; STT and Ghi_chu have no bound field. Widths total
            ' 30+70+140+60+70+180+40 = 590.
            ESSReports.ReportModel.Init()
            ' STT and Ghi_chu have no field name: the report numbers the rows in STT and leaves Ghi_chu empty.
            ESSReports.ReportModel.HeaderTable.Add("STT", New ESSReports.CellReport("STT", 30, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ESSReports.ReportModel.HeaderTable.Add("Ma_sv", New ESSReports.CellReport("Mã SV", 70, "Ma_sv", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ESSReports.ReportModel.HeaderTable.Add("Ho_ten", New ESSReports.CellReport("Họ và tên", 140, "Ho_ten", "", DevExpress.XtraPrinting.TextAlignment.MiddleLeft, ""))
            ' The format string shows the date as day/month/year, e.g. 05/09/2003.
            ESSReports.ReportModel.HeaderTable.Add("Ngay_sinh", New ESSReports.CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ESSReports.ReportModel.HeaderTable.Add("Ten_lop", New ESSReports.CellReport("Lớp", 70, "Ten_lop", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ESSReports.ReportModel.HeaderTable.Add("Ten_dt_hb", New ESSReports.CellReport("Tên đối tượng", 180, "Ten_dt_hb", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ESSReports.ReportModel.HeaderTable.Add("Ghi_chu", New ESSReports.CellReport("Ghi chú", 40, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))

            ' sSoQD and sNgay_TN are never assigned above, so those report slots always get empty
            ' strings.
            Dim rpt As New ESSReports.Garvilin_Report_WELLERIO(dtSinhvien,
                                                         System.Drawing.Printing.PaperKind.A4, False,
                                                         New System.Drawing.Printing.Margins(45, 30, 30, 30), 20,
                                                         sLoaiVB, sHe_DT, sCN, sSoQD, sNgay_TN, sLop, sKhoa, "", "", "", True, 10, 10, "")

            ESSReports.ReportModel.PrintXtraReport(rpt, False, 1)

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored here as well, since an exception skips the reset above.
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' Only a missing source is rejected; an empty view still goes to the exporter.
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
            Dim _objExport As New ESSUtility.ExportCommon
            ' The export works from the grid view itself, so it follows that view's current
            ' columns and filtering.
            _objExport.ExportFromDevGridViewToExcel(grvDanhSach, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub optAll_CheckedChanged(sender As Object, e As EventArgs) Handles optAll.CheckedChanged
        Dim dvSinhVien_Tam As New DataView
        dvSinhVien_Tam = grvDanhSach.DataSource
        ' With nothing bound or no rows, there is nothing to tick.
        If dvSinhVien_Tam Is Nothing OrElse dvSinhVien_Tam.Count = 0 Then Return
        For i As Integer = 0 To dvSinhVien_Tam.Count - 1
            ' CheckedChanged fires on both check and uncheck, so checking ticks every row and
            ' unchecking clears every row.
            dvSinhVien_Tam(i)("Chon") = optAll.Checked
        Next
        ' Rebinding the same view makes the grid show the changed Chon values.
        grcDanhSach.DataSource = dvSinhVien_Tam
    End Sub

    Private Sub optChua_xac_dinhDT_CheckedChanged(sender As Object, e As EventArgs) Handles optChua_xac_dinhDT.CheckedChanged, optXac_dinhDT.CheckedChanged
        ' Both option buttons share this handler; before Load finishes, a change does nothing.
        If Not mLoader Then Return
        grcDanhSach.DataSource = LoadDanhSach_SinhVien()
    End Sub

    Private Sub cmdImport_DTHB_Click(sender As Object, e As EventArgs) Handles cmdImport_DTHB.Click
        Dim frm As New lorlaVia_Import_DoiTuongHocBong
        ' The import runs modally, and the grid is not reloaded afterwards, so imported categories
        ' appear only after the next reload.
        frm.ShowDialog()
    End Sub
End Class
