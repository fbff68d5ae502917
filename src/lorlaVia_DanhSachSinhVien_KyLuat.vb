' Runs a form that lists disciplinary decisions for the classes picked in a class tree, filtered
' by the term and school-year combos, with a second grid showing the students of the focused
' decision. A tree selection or a combo change stores the class list in mID_lops and calls
' HienThi_ESSky_luat, which queries KyLuat_Bussines and folds its rows into one row per
' ID_ky_luat. DanhSach_SV_KyLuat or the SelectionChanged handler then fills the student grid for
' the focused decision. The add, edit and remove-penalty buttons open modal dialogs and reload the
' decision grid once they close. The loader flag keeps the combo and selection handlers idle until
' Load has finished.
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSReports
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Public Class lorlaVia_DanhSachSinhVien_KyLuat
    ''' <summary>
    ''' Class ID list taken from the tree, passed to every KyLuat_Bussines built here; it stays "0"
    ''' until the tree first returns a non-empty list.
    ''' </summary>
    Dim mID_lops As String = "0"

    ''' <summary>
    ''' Stays False while Load fills the combos, so the SelectedIndexChanged and SelectionChanged
    ''' handlers return early instead of querying with half-filled filters.
    ''' </summary>
    Dim loader As Boolean = False
    ''' <summary>
    ''' The combos are filled before the tree is shown and access rights are set; loader is set last
    ''' so only later changes trigger reloads.
    ''' </summary>
    Private Sub lorlaVia_KhenThuongList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mdlCommon.Add_Hocky(cmbHoc_ky)
        mdlCommon.Add_Namhoc(cmbNam_hoc)
        trvLop.HienThi_ESSTreeView()
        mdlCommon.SetQuyenTruyCap(Nothing, cmdAdd, cmdEdit, cmdDelete)
        loader = True
    End Sub
    ''' <summary>
    ''' Fills the whole form with a vertical (90 degree) gradient from gBgColor1 to gBgColor2, and
    ''' disposes the brush after each paint.
    ''' </summary>
    Private Sub lorlaVia_KhenThuongList_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Using LGBrush As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
            e.Graphics.FillRectangle(LGBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub
    ''' <summary>
    ''' An empty class list from the tree changes nothing. Otherwise decisions are reloaded, and the
    ''' student grid is filled only when at least one decision exists, else cleared.
    ''' </summary>
    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        If trvLop.ID_lop_list <> "" Then
            mID_lops = trvLop.ID_lop_list
            Dim dv1 As DataView = HienThi_ESSky_luat.DefaultView
            grcDanhSach.DataSource = dv1
            If dv1.Count > 0 Then
                grcDanhSachSV.DataSource = DanhSach_SV_KyLuat()
            Else
                grcDanhSachSV.DataSource = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' The decision grid is reloaded after the dialog closes, whatever the dialog result.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Try
            Dim f As New lorlaVia_KyLuat
            f.ShowDialog()
            grcDanhSach.DataSource = HienThi_ESSky_luat.DefaultView
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog in edit mode (True) with the focused row's ID and status fields. CInt turns
    ''' the Boolean Xoa_ky_luat into -1 for True and 0 for False.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        Try
            Dim dv As New DataView
            dv = Me.grvDanhSach.DataSource
            If dv.Count <= 0 Then
                Thongbao("Không có dữ liệu để sửa !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim row As DataRow = Me.grvDanhSach.GetFocusedDataRow
            Dim ID_kl As Integer = row.Item("ID_ky_luat").ToString
            ' Ngay_xoa and Lydo_xoa go to the dialog as strings, so a DBNull becomes an empty
            ' string.
            Dim frm As New lorlaVia_KyLuat(ID_kl, True, CInt(row.Item("Xoa_ky_luat")), row.Item("Ngay_xoa").ToString, row.Item("Lydo_xoa").ToString)
            frm.ShowDialog()
            grcDanhSach.DataSource = HienThi_ESSky_luat.DefaultView
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only after OK is pressed on the confirmation, which shows So_qd. The decision's
    ''' student entries are deleted before the decision itself.
    ''' </summary>
    Private Sub cmdXoa_ESSClick(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Try
            Dim dv As New DataView
            dv = Me.grvDanhSach.DataSource
            If dv.Count <= 0 Then
                Thongbao("Không có dữ liệu để xóa !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim row As DataRow = Me.grvDanhSach.GetFocusedDataRow
            Dim ID_kl As Integer = row.Item("ID_ky_luat")
            If Thongbao("Bạn có muốn xóa quyết định kỷ luật số " + row.Item("So_qd").ToString() + " không ?", MsgBoxStyle.OkCancel, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Ok Then
                Dim obj As New KyLuat_Bussines
                obj.Xoa_ESSKyLuatSinhvien(row.Item("ID_ky_luat"))
                obj.Xoa_ESSKyLuat(row.Item("ID_ky_luat"))
                Thongbao("Bạn đã xóa quyết định kỷ luật thành công !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                grcDanhSach.DataSource = HienThi_ESSky_luat()
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' One handler serves both the term and the year combo and reloads both grids with the new
    ''' filters.
    ''' </summary>
    Private Sub cmbHoc_ky_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNam_hoc.SelectedIndexChanged, cmbHoc_ky.SelectedIndexChanged
        Try
            If loader = False Then Exit Sub
            Dim dv As DataView = HienThi_ESSky_luat.DefaultView
            grcDanhSach.DataSource = dv
            grcDanhSachSV.DataSource = DanhSach_SV_KyLuat()

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub

    Private Sub grdViewLop_CurrentCellChanged(sender As Object, e As EventArgs)

        grcDanhSachSV.DataSource = DanhSach_SV_KyLuat()
    End Sub
    ''' <summary>
    ''' The business layer returns one row per student link, so a decision can repeat. The view is
    ''' sorted by ID_ky_luat so repeats sit next to each other, and only the first row of each run
    ''' is copied. Example: sorted IDs 3, 3, 5 give two rows, 3 and 5.
    ''' </summary>
    Private Function HienThi_ESSky_luat() As DataTable
        Try
            Dim dt As New DataTable
            Dim ob As New KyLuat_Bussines(mID_lops)
            ' The term is the combo's SelectedValue as an integer, while the year is passed as the
            ' combo's display text.
            dt = ob.HienThi_ESSKyLuat_SQD(CInt(cmbHoc_ky.SelectedValue), cmbNam_hoc.Text)
            dt.DefaultView.Sort = "ID_ky_luat"

            ' An empty result is returned with its own schema, and a non-empty one as the
            ' 11-column dtJoin.
            If dt.DefaultView.Count <= 0 Then
                Return dt
            Else
                Dim dtJoin As New DataTable
                dtJoin.Columns.Add("ID_ky_luat", GetType(Int32))
                dtJoin.Columns.Add("So_QD", GetType(String))
                dtJoin.Columns.Add("Ngay_QD", GetType(Date))
                dtJoin.Columns.Add("ID_hanh_vi", GetType(Int32))
                dtJoin.Columns.Add("Hanh_vi", GetType(String))
                dtJoin.Columns.Add("ID_xu_ly", GetType(Int32))
                dtJoin.Columns.Add("Xu_ly", GetType(String))
                dtJoin.Columns.Add("Xoa_ky_luat", GetType(Boolean))
                ' These three columns are added without a type, so they default to String.
                dtJoin.Columns.Add("Ngay_xoa")
                dtJoin.Columns.Add("Lydo_xoa")
                dtJoin.Columns.Add("Noi_dung")

                Dim rowAddClone As DataRow
                ' Holds the last copied ID. Its start value 0 means a row whose ID_ky_luat is 0
                ' would equal it and not be copied.
                Dim idklT As Integer = 0
                For i As Integer = 0 To dt.DefaultView.Count - 1
                    If idklT <> dt.DefaultView(i).Item("ID_ky_luat") Then
                        rowAddClone = dtJoin.NewRow
                        rowAddClone("ID_ky_luat") = dt.DefaultView(i).Item("ID_ky_luat")
                        rowAddClone("So_QD") = dt.DefaultView(i).Item("So_QD")
                        rowAddClone("Ngay_QD") = dt.DefaultView(i).Item("Ngay_QD")
                        rowAddClone("ID_hanh_vi") = dt.DefaultView(i).Item("ID_hanh_vi")
                        rowAddClone("Hanh_vi") = dt.DefaultView(i).Item("Hanh_vi")
                        rowAddClone("ID_xu_ly") = dt.DefaultView(i).Item("ID_xu_ly")
                        rowAddClone("Xu_ly") = dt.DefaultView(i).Item("Xu_ly")
                        rowAddClone("Xoa_ky_luat") = dt.DefaultView(i).Item("Xoa_ky_luat")
                        rowAddClone("Ngay_xoa") = dt.DefaultView(i).Item("Ngay_xoa")
                        rowAddClone("Lydo_xoa") = dt.DefaultView(i).Item("Lydo_xoa")
                        rowAddClone("Noi_dung") = dt.DefaultView(i).Item("Noi_dung")
                        dtJoin.Rows.Add(rowAddClone)
                        idklT = dt.DefaultView(i).Item("ID_ky_luat")
                    End If
                Next
                Return dtJoin
            End If
        Catch ex As Exception
            ' Exceptions go back to the calling handler, whose Try shows the message.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty DataView with no table when the decision grid is empty or has no selected
    ''' row. Otherwise it returns the students linked to the focused decision.
    ''' </summary>
    Private Function DanhSach_SV_KyLuat() As DataView
        Try
            Dim dv As New DataView
            Dim dv1 As New DataView

            dv1 = grvDanhSach.DataSource
            If dv1.Count <= 0 Then
                Return dv
            End If
            Dim ID_KL As Integer = 0
            Dim ID_sv As Integer = 0
            If grvDanhSach.GetSelectedRows().Length > 0 Then
                ID_KL = grvDanhSach.GetFocusedDataRow.Item("ID_ky_luat")
                Dim bs As New KyLuat_Bussines(mID_lops)
                dv = bs.HienThi_ESSSinhVienKyLuat(ID_KL).DefaultView
            End If
            Return dv
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Removes the penalty of the focused decision unless Xoa_ky_luat is already non-zero. The
    ''' dialog gets the focused student's ID_sv and the decision ID.
    ''' </summary>
    Private Sub cmdXoa_ESSQL_Click(sender As Object, e As EventArgs) Handles cmdXoa_ESSQL.Click
        Try
            Dim dv As New DataView
            dv = Me.grvDanhSach.DataSource
            If dv.Count <= 0 Then
                Thongbao("Không có dữ liệu để xóa án kỷ luật !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim trangthai As Integer = CInt(Me.grvDanhSach.GetFocusedDataRow.Item("Xoa_ky_luat"))
            If trangthai <> 0 Then
                Thongbao("Đã xóa án kỷ luật rồi !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim iD_kyluat As Integer = Me.grvDanhSach.GetFocusedDataRow.Item("ID_ky_luat")
            Dim dv1 As DataView = grvDanhSach.DataSource
            Dim frm As New lorlaVia_XoaAnKyLuat(CStr(grvDanhSachSV.GetFocusedDataRow.Item("ID_sv")), iD_kyluat)
            frm.ShowDialog()
            grcDanhSach.DataSource = HienThi_ESSky_luat.DefaultView
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the students of the focused decision. The header lines come from the decision row,
    ''' and the txt variables serve only as positional header slots, whatever their names.
    ''' </summary>
    Private Sub cmdPrint1_Click(sender As Object, e As EventArgs) Handles cmdPrint1.Click
        Try
            Dim dv As New DataView
            dv = grvDanhSachSV.DataSource
            If dv.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim txtTitlte As String = ""
            Dim txtCLass As String = ""
            Dim txtKhoahoc As String = ""
            Dim txtID_kh As String = ""
            Dim txtChuyen_nganh As String = ""
            Dim txtHe_dao_tao As String = ""
            Dim txtNam_hoc As String = ""
            txtTitlte = "DANH SÁCH KỶ LUẬT SINH VIÊN"
            txtID_kh = "Số QĐ: " & grvDanhSach.GetFocusedDataRow.Item("So_QD").ToString
            ' An empty Ngay_QD gives "Ngày QĐ: " with no date; otherwise the value is shown in the
            ' short date format.
            txtKhoahoc = "Ngày QĐ: " & If(grvDanhSach.GetFocusedDataRow.Item("Ngay_QD").ToString <> "", FormatDateTime(CDate(grvDanhSach.GetFocusedDataRow.Item("Ngay_QD")), DateFormat.ShortDate), "")
            txtHe_dao_tao = "Nội dung vi phạm: " & grvDanhSach.GetFocusedDataRow.Item("Noi_dung").ToString
            txtChuyen_nganh = "Hình thức xử lý: " & grvDanhSach.GetFocusedDataRow.Item("Xu_ly").ToString

            ' Init runs before the columns are added, so the header table holds only the five
            ' columns below (STT plus four bound fields), in this order and with these widths.
            ReportModel.Init()
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 60, "Ma_sv", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 130, "Ho_ten", "", TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 70, "Ten_lop", "", TextAlignment.MiddleCenter, ""))
            ' Header texts are passed by position: title, then number, date, content and handling,
            ' then the empty class and year slots.
            Dim rpt As New Garvilin_Report_WELLERIO(dv, Printing.PaperKind.A4, False, New System.Drawing.Printing.Margins(45, 30, 30, 30), 20, txtTitlte, txtID_kh, txtKhoahoc, txtHe_dao_tao, txtChuyen_nganh, txtCLass, txtNam_hoc, "", "", "", True, 9, 9, "")
            ReportModel.PrintXtraReport(rpt, False, 1)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the decision grid as shown to Excel. Only a missing DataSource is rejected, so an
    ''' empty but bound grid still exports.
    ''' </summary>
    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            If Me.grvDanhSach.DataSource Is Nothing Then
                mdlMsg.Thongbao("Không có dữ liệu !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim m As New ESSUtility.ExportCommon
            m.ExportFromDevGridViewToExcel(Me.grvDanhSach, Nothing, 1, 1, "Arial", 10)
            Exit Sub
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the decision list. Each header line (class, intake, program, major) is filled only
    ''' when the tree holds a non-empty or positive value, else its slot stays empty.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Dim dv As New DataView
            dv = grvDanhSach.DataSource
            If dv.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim txtTitlte As String = ""
            Dim txtCLass As String = ""
            Dim txtKhoahoc As String = ""
            Dim txtID_kh As String = ""
            Dim txtChuyen_nganh As String = ""
            Dim txtHe_dao_tao As String = ""
            Dim txtNam_hoc As String = ""
            txtTitlte = "DANH SÁCH QUYẾT ĐỊNH KỶ LUẬT"
            If trvLop.Ten_lop <> "" Then
                txtCLass = "Lớp: " & trvLop.Ten_lop.ToUpper
            End If
            If trvLop.Khoa_hoc > 0 Then
                txtKhoahoc = "Khóa học: " & trvLop.Khoa_hoc
            End If
            If trvLop.Ten_he <> "" Then
                txtHe_dao_tao = "Hệ đào tạo: " & trvLop.Ten_he
            End If
            If trvLop.Chuyen_nganh <> "" Then
                txtChuyen_nganh = "C.Ngành: " & trvLop.Chuyen_nganh
            End If
            ReportModel.Init()
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("So_QD", New CellReport("Số QĐ", 60, "So_QD", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ngay_QD", New CellReport("Ngày QĐ", 60, "Ngay_QD", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Hanh_vi", New CellReport("Nội dung vi phạm", 130, "Hanh_vi", "", TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Xu_ly", New CellReport("Hình thức xử lý", 70, "Xu_ly", "", TextAlignment.MiddleCenter, ""))
            ' The slot order differs from the student report: program and major come right after
            ' the title, and class and intake come later.
            Dim rpt As New Garvilin_Report_WELLERIO(dv, Printing.PaperKind.A4, False, New System.Drawing.Printing.Margins(45, 30, 30, 30), 20, txtTitlte, txtHe_dao_tao, txtChuyen_nganh, txtNam_hoc, txtID_kh, txtCLass, txtKhoahoc, "", "", "", True, 9, 9, "")
            ReportModel.PrintXtraReport(rpt, False, 1)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        Dim frm As New lorlaVia_Import_KyLuat
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reloads the student grid whenever the decision selection changes after Load. An empty result
    ''' sets DataSource to Nothing rather than an empty view.
    ''' </summary>
    Private Sub grvDanhSach_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grvDanhSach.SelectionChanged
        If loader = False Then Exit Sub
        Dim ID_KL As Integer = 0
        Dim ID_sv As Integer = 0
        If grvDanhSach.GetSelectedRows().Length > 0 Then
            ID_KL = grvDanhSach.GetFocusedDataRow.Item("ID_ky_luat")
            Dim bs As New KyLuat_Bussines(mID_lops)
            Dim dv As DataView = bs.HienThi_ESSSinhVienKyLuat(ID_KL).DefaultView
            If dv.Count > 0 Then
                grcDanhSachSV.DataSource = dv
            Else
                grcDanhSachSV.DataSource = Nothing
            End If
        Else
            grcDanhSachSV.DataSource = Nothing
        End If
    End Sub


End Class
