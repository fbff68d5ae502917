' A Windows form that builds a summary of student conduct-violation warnings for a chosen term,
' school year and set of classes, and lets the user print, export or drill into it. Loading fills
' the term and year lists and the class tree. Choosing tree nodes stores the selected class list
' in ID_lops, which the summarize button passes to the business layer. The returned table is bound
' read-only to the grid. The print, export and view buttons all work from that grid's contents, so
' they only act after a summary has been run.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ESS.Bussines
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports ESSReports
Imports DevExpress.XtraReports.UI
Imports ESSUtility

Public Class lorlaVia_TongHop_XuLyViPham

    ''' <summary>
    ''' Stays empty until a tree selection yields a non-empty class list, so summarizing does
    ''' nothing before then.
    ''' </summary>
    Dim ID_lops As String = ""

    Private Sub lorlaVia_DiemRenLuyenKy_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call mdlCommon.Add_Hocky(cmbHoc_ky)
        Call mdlCommon.Add_Namhoc(cmbNam_hoc)
        trvLop.HienThi_ESSTreeView()
    End Sub

    Private Sub lorlaVia_DiemRenLuyenKy_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' At 90 degrees the gradient runs vertically between the two shared colours across the
        ' whole form. The brush is disposed right after filling.
        Dim gBrush As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90.0F)
        e.Graphics.FillRectangle(gBrush, 0, 0, Me.Width, Me.Height)
        gBrush.Dispose()
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' An empty list does not clear the field, so the previous non-empty selection is kept.
        If trvLop.ID_lop_list <> "" Then
            ID_lops = trvLop.ID_lop_list
        End If
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Dim dt As New DataView
            dt = grvDanhSach.DataSource
            ' Covers both the case where no summary has been run yet (no data source) and the case
            ' of a summary with zero rows.
            If dt Is Nothing OrElse dt.Count = 0 Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            Dim strTitleReport As String = ""
            Dim strHe As String = ""
            Dim strKhoa As String = ""
            Dim strHocky As String = ""
            Dim strNam As String = ""
            Dim strNganh As String = ""
            Dim strLop As String = ""

            strTitleReport = "BẢNG TỔNG HỢP CẢNH BÁO VI PHẠM RÈN LUYỆN"

            ' Each header line stays empty when its tree value is missing. For example, a course
            ' year of 0 leaves strKhoa as "".
            If trvLop.Ten_lop <> "" Then
                strLop = "Lớp: " & trvLop.Ten_lop.ToUpper()
            End If
            If trvLop.Khoa_hoc > 0 Then
                strKhoa = "Khóa học: " & trvLop.Khoa_hoc
            End If
            If trvLop.Ten_he <> "" Then
                strHe = "Hệ đào tạo: " & trvLop.Ten_he
            End If
            If trvLop.Chuyen_nganh <> "" Then
                strNganh = "C.Ngành: " & trvLop.Chuyen_nganh
            End If

            ' The term label uses the combo's display text, while the query uses its
            ' SelectedValue.
            strHocky = "Học kỳ: " & cmbHoc_ky.Text
            strNam = "Năm học: " & cmbNam_hoc.Text
            ReportModel.Init()
            ' Every column but STT uses its key as the third argument. The column widths add up to
            ' 30+70+150+60+70+100+100 = 580.
            ReportModel.HeaderTable.Add("STT", New ESSReports.CellReport("STT", 30, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New ESSReports.CellReport("Mã SV", 70, "Ma_sv", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New ESSReports.CellReport("Họ và tên", 150, "Ho_ten", "", DevExpress.XtraPrinting.TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New ESSReports.CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New ESSReports.CellReport("Lớp", 70, "Ten_lop", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Tong_diem", New ESSReports.CellReport("Tổng điểm", 100, "Tong_diem", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Muc_canh_bao", New ESSReports.CellReport("Mức cảnh báo", 100, "Muc_canh_bao", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))

            Dim r As ESSReports.Garvilin_Report_WELLERIO = New ESSReports.Garvilin_Report_WELLERIO(dt, System.Drawing.Printing.PaperKind.A4, False, New Margins(45, 30, 30, 30), 20, strTitleReport, strHe, strKhoa, strHocky, strNganh, strNam, strLop, "", "", "", True, 10, 10, "")
            ReportModel.PrintXtraReport(r, False, 1)

            ' The cursor is reset here and in the Catch, so a failed print does not leave the wait
            ' cursor showing.
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' An empty grid has no selected rows, so it gets the no-data message instead of an
            ' export.
            If grvDanhSach.GetSelectedRows.Length = 0 Then
                Thongbao("Không có dữ liệu !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim Export As New ExportCommon
            Export.ExportFromDevGridViewToExcel(grvDanhSach, Nothing, 1, 1, "Arial", 10)

        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdTongHop_Click(sender As Object, e As EventArgs) Handles cmdTongHop.Click
        Try
            ' ID_lops gates the query and is also the class list sent.
            If ID_lops <> "" Then
                Dim xuly_vipham_bussines As New ESS.Bussines.XuLyViPham_Bussines
                Dim dv As New DataView
                ' CInt throws when no term is selected, and the Catch below then shows the
                ' message. The term is sent as a number and the year as the combo text.
                dv = xuly_vipham_bussines.TongHop_XuLyViPham(CInt(cmbHoc_ky.SelectedValue), cmbNam_hoc.Text, ID_lops).DefaultView
                dv.AllowDelete = False
                dv.AllowEdit = False
                dv.AllowEdit = False
                grcDanhSach.DataSource = dv
                ' The caption shows the row count. For example, a 25-row result gives "... - TỔNG:
                ' 25 SINH VIÊN".
                grvDanhSach.ViewCaption = "BẢNG TỔNG HỢP CẢNH BÁO VI PHẠM RÈN LUYỆN - TỔNG: " & dv.Count & " SINH VIÊN"
            End If
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdView_Click(sender As Object, e As EventArgs) Handles cmdView.Click
        If grvDanhSach.RowCount > 0 Then
            ' The RowCount check above means a focused row should exist. Its ID_sv, together with
            ' the current term and year, selects what the detail form shows.
            Dim frm As New lorlaVia_XuLyViPham_Xem(CInt(cmbHoc_ky.SelectedValue), cmbNam_hoc.Text, CStr(grvDanhSach.GetFocusedDataRow().Item("ID_sv")))
            frm.ShowDialog()
        End If
    End Sub
End Class
