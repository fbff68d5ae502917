' Shows the students in the classes picked in the tree (trvLop) in a grid, and lets the user add,
' edit or delete their CCCD records, print the list or export it to Excel. Picking a tree node
' stores the class id list in ID_lops and reloads the grid through the business layer. Add, edit
' and delete each call trvLop_Select again afterwards so the grid shows the change. Each handler
' catches its own exceptions and shows the message through Thongbao instead of letting them leave
' the form.
Imports DevExpress
Imports DevExpress.XtraReports.UI
Imports ESSReports

''' <summary>
''' Lists the students currently enrolled in the classes chosen in the tree, with their ID card
''' numbers. Editing opens lorlaVia_CCCD for the focused student.
''' </summary>
Public Class lorlaVia_DanhSachSinhVien_CCCD
    ''' <summary>
    ''' Class id list from the last tree node that had one. It is passed to the business objects and
    ''' to the lorlaVia_CCCD dialog. It stays empty until such a node is picked.
    ''' </summary>
    Dim ID_lops As String = ""
    ''' <summary>
    ''' Becomes True only at the end of Load, after the tree is filled and the button permissions
    ''' are set, so a handler that checks it can tell whether loading is finished.
    ''' </summary>
    Private loader As Boolean = False

    Private Sub lorlaVia_LamThemSvList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        trvLop.HienThi_ESSTreeView()
        ' Sets access rights on the add, edit and delete buttons before the user can act on the
        ' form.
        Call mdlCommon.SetQuyenTruyCap(Nothing, cmdAdd, cmdEdit, cmdDelete)
        loader = True
    End Sub

    Private Sub lorlaVia_LamThemSvList_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The 90 angle makes the gradient run from top to bottom over the whole client size. The
        ' brush is disposed right after the fill because a new one is made on every paint.
        Dim oBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90S)

        e.Graphics.FillRectangle(oBrush, 0S, 0S, Me.Width, Me.Height)
        oBrush.Dispose()
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' A node with an empty id list leaves both ID_lops and the current grid as they were.
        If trvLop.ID_lop_list <> "" Then
            ID_lops = trvLop.ID_lop_list

            Dim DanhSachSinhVienBUS As New ESS.Bussines.DanhSachSinhVien_Bussines(ID_lops, False)
            Dim tblDanhSachSinhVien As DataView = DanhSachSinhVienBUS.Danh_sach_sinh_vien_Dang_hoc().DefaultView
            ' The view lets cells be edited but blocks adding and deleting rows through the grid,
            ' so rows change only through the buttons.
            tblDanhSachSinhVien.AllowDelete = False
            tblDanhSachSinhVien.AllowEdit = True
            tblDanhSachSinhVien.AllowNew = False
            grcDanhSachSV.DataSource = tblDanhSachSinhVien
        End If
    End Sub

    Private Function HienThi_ESSCccd() As DataView
        Try
            Dim CccdSv_Bussiness As New ESS.Bussines.CccdSv_Bussiness(ID_lops)
            ' The Try only rethrows, so any business-layer error reaches the caller's handler.
            Return CccdSv_Bussiness.HienThi_ESSCccdSv().DefaultView
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function DanhSach_SV_Cccd() As DataView
        Try
            Dim tblCccd As New DataView
            Dim tblDanhSachSV As New DataView

            tblDanhSachSV = grcDanhSachSV.DataSource
            ' An empty grid returns a new, empty view, so callers can test Count without a null
            ' check.
            If tblDanhSachSV.Count <= 0 Then Return tblCccd
            Dim Id_sv As Integer = 0

            If grvDanhSachSV.GetSelectedRows.Length > 0 Then
                ' Reads the focused row, not the selected one; the selection count only decides
                ' whether a lookup happens.
                Id_sv = grvDanhSachSV.GetFocusedDataRow.Item("Id_sv")
                Dim CccdSv_Bussiness As New ESS.Bussines.CccdSv_Bussiness(ID_lops)
                tblCccd = CccdSv_Bussiness.HienThi_ESSSinhVienCccd(Id_sv).DefaultView
            End If
            Return tblCccd
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        Try
            ' The empty id and False open the dialog for a new record in the current classes; Edit
            ' passes a student id and True instead.
            Dim Frm As New lorlaVia_CCCD(ID_lops, "", False)
            Frm.ShowDialog()
            ' ShowDialog blocks until the dialog closes, so the reload runs after any save made
            ' there.
            trvLop_Select()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            Dim tblDanhSachSV As New DataView
            tblDanhSachSV = grvDanhSachSV.DataSource
            ' An empty list ends here before the focused row is read, so GetFocusedDataRow is not
            ' called on a grid with no rows.
            If tblDanhSachSV.Count <= 0 Then Exit Sub
            ' The student id is turned into a String here because the dialog takes it as text.
            Dim Id_sv As String = grvDanhSachSV.GetFocusedDataRow.Item("Id_sv")
            Dim Frm As New lorlaVia_CCCD(ID_lops, Id_sv, True)
            Frm.ShowDialog()
            trvLop_Select()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' Answering No cancels the delete before anything is read from the grid.
            If Thongbao("Bạn có muốn xóa quản lý CCCD không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim tblDanhSachSV As New DataView
            tblDanhSachSV = grvDanhSachSV.DataSource
            If tblDanhSachSV.Count <= 0 Then Exit Sub

            Dim CccdSv_Bussiness As New ESS.Bussines.CccdSv_Bussiness()
            ' The two deletes run in order for the same focused student. If the first one throws,
            ' the second does not run, and the catch shows the error without reloading the grid.
            CccdSv_Bussiness.Xoa_ESSCccdSv(grvDanhSachSV.GetFocusedDataRow.Item("Id_sv"))
            CccdSv_Bussiness.Xoa_ESSLamThemSvSinhVien(grvDanhSachSV.GetFocusedDataRow.Item("Id_sv"))
            Thongbao("Bạn đã xóa quản lý CCCD thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' Reloads the grid for the same classes so the change is shown.
            trvLop_Select()

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------
    ' Purpose: 
    '    In danh sach quyet dinh khen thuong
    '--------------------------------------------------------------------------------------
    Private Sub cmdPrintQD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tblQuyetDinh As DataTable
            Dim tblDanhSach As DataTable
            ' Takes the table behind the grid's view so that columns can be added to it.
            tblQuyetDinh = grvDanhSachSV.DataSource.Table
            tblDanhSach = Nothing

            If tblQuyetDinh Is Nothing Or tblDanhSach Is Nothing Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            ' The four added columns are removed again after the report closes, so the grid's
            ' table gets back its first set of columns.
            tblQuyetDinh.Columns.Add("So_QD")
            tblQuyetDinh.Columns.Add("Ngay_QD", GetType(DateTime))
            tblQuyetDinh.Columns.Add("Ten_cap")
            tblQuyetDinh.Columns.Add("Hinh_thuc")

            Dim frm As New lorlaVia_XemBaoCao
            frm.ShowDialog("RpQDKhenThuong", tblQuyetDinh, "", "", "", "")

            tblQuyetDinh.Columns.Remove("So_QD")
            tblQuyetDinh.Columns.Remove("Ngay_QD")
            tblQuyetDinh.Columns.Remove("Ten_cap")
            tblQuyetDinh.Columns.Remove("Hinh_thuc")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset in the catch as well, so an error does not leave the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Frm_Title As String = ""
            Dim frm_TitleLop As String = ""
            Dim Frm_TitleKH As String = ""
            Dim Frm_TitleNH As String = ""
            Dim Frm_TitleHK As String = ""
            Dim Frm_TitleHe As String = ""
            Dim frm_TitleNganh As String = ""


            Frm_Title = "DANH SÁCH CCCD"

            ' Each header part is set only when the tree has a value for it. An empty name or a
            ' Khoa_hoc of zero or less leaves that part as an empty string.
            If trvLop.Ten_lop <> "" Then
                frm_TitleLop = "Lớp: " & trvLop.Ten_lop.ToUpper
            End If
            If trvLop.Khoa_hoc > 0 Then
                Frm_TitleKH = "Khóa học: " & trvLop.Khoa_hoc
            End If
            If trvLop.Ten_he <> "" Then
                Frm_TitleHe = "Hệ đào tạo: " & trvLop.Ten_he
            End If
            If trvLop.Chuyen_nganh <> "" Then
                frm_TitleNganh = "C.Ngành: " & trvLop.Chuyen_nganh
            End If

            ' Init runs before the header columns are added, so each print starts with only the
            ' columns defined below.
            ReportModel.Init()

            ' The STT column has an empty field name, unlike the others, which each name the data
            ' column they print. The numbers are the column widths.
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("So_QD", New CellReport("Số QL", 60, "So_QD", "", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ' The format string prints the date as day/month/year, e.g. 05/09/2023.
            ReportModel.HeaderTable.Add("Ngay_QD", New CellReport("Ngày tạo", 60, "Ngay_QD", "{0:dd/MM/yyyy}", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Hinh_thuc", New CellReport("Ghi chú", 130, "Hinh_thuc", "", XtraPrinting.TextAlignment.MiddleLeft, ""))

            Dim tblTS As DataTable = grvDanhSachSV.DataSource.Table

            Dim rptReport As XtraReport
            rptReport = New Garvilin_Report_WELLERIO(tblTS.DefaultView, Drawing.Printing.PaperKind.A4, False, New Drawing.Printing.Margins(45, 30, 30, 30), 20,
                                               Frm_Title, Frm_TitleHe, frm_TitleNganh, Frm_TitleNH, Frm_TitleHK, frm_TitleLop, Frm_TitleKH,
                                               "", "", "", True, 9, 9, "")
            ' The report is built over the default view of the grid's underlying table and is then
            ' handed to the shared print routine.
            ReportModel.PrintXtraReport(rptReport, False, 1)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' Exports the grid control as it is shown, with an empty string as the second
            ' argument.
            ExportToExcel(grcDanhSachSV, "")
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closes the form; any dialogs it opened were modal and have already closed.
        Me.Close()
    End Sub


    Private Sub cmbHoc_ky_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Does nothing until Load has set loader.
            If Not loader Then Exit Sub
            Dim tblCCCD As DataView = HienThi_ESSCccd()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub grvDanhSach_SelectionChanged(ByVal sender As System.Object, e As DevExpress.Data.SelectionChangedEventArgs)

        Dim tblCccd As DataView = DanhSach_SV_Cccd()

        If tblCccd.Count > 0 Then
            ' Calls DanhSach_SV_Cccd a second time and binds that result, not the view it just
            ' counted. An empty result clears the grid.
            grcDanhSachSV.DataSource = DanhSach_SV_Cccd()
        Else
            grcDanhSachSV.DataSource = Nothing
        End If
    End Sub

    Private Sub cmdPrint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint1.Click
        Try
            Dim tblTS As New DataView
            tblTS = grvDanhSachSV.DataSource
            ' Returns before the wait cursor is set, so an empty list prints nothing and leaves
            ' the cursor as it was.
            If tblTS.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            Dim Frm_Title As String = ""
            Dim frm_TitleLop As String = ""
            Dim Frm_TitleKH As String = ""
            Dim Frm_TitleNH As String = ""
            Dim Frm_TitleHK As String = ""
            Dim Frm_TitleHe As String = ""
            Dim frm_TitleNganh As String = ""

            ' Only the main title is set here, so every other header part reaches the report as an
            ' empty string.
            Frm_Title = "DANH SÁCH CCCD"

            ReportModel.Init()

            ' Columns are student code, full name, birth date and class. The widths add up to 350,
            ' STT included.
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 60, "Ma_sv", "", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 130, "Ho_ten", "", XtraPrinting.TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 70, "Ten_lop", "", XtraPrinting.TextAlignment.MiddleCenter, ""))

            Dim rptReport As XtraReport
            rptReport = New Garvilin_Report_WELLERIO(tblTS, Drawing.Printing.PaperKind.A4, False, New Drawing.Printing.Margins(45, 30, 30, 30), 20,
                                               Frm_Title, frm_TitleLop, Frm_TitleKH, Frm_TitleNH, Frm_TitleHK, Frm_TitleHe, frm_TitleNganh,
                                               "", "", "", True, 9, 9, "")
            ' Uses the same print routine and arguments as cmdPrint, but on the grid's own view
            ' rather than the table's default view.
            ReportModel.PrintXtraReport(rptReport, False, 1)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub grvDanhSachSV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grvDanhSachSV.DoubleClick
        ' Double-clicking a row opens the same edit dialog as the Edit button. Nothing is passed
        ' as sender and e because the handler does not read them.
        cmdEdit_Click(Nothing, Nothing)
    End Sub
End Class
