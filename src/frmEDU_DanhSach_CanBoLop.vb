' Shows the students of the class picked in trvLop together with their titles. It lets the user
' add, edit or remove those title records, print the list or export it to Excel. Selecting a node
' stores its ID_lop_list in ID_lops and binds the grid to the DataView from DanhSachCanBoLop. Add,
' edit and delete each reload the grid the same way once their dialog or business calls return.
' Edit and delete act only on rows whose Chon column is checked, while print and export take the
' whole grid.
Imports ESS.Bussines
Imports DevExpress.XtraReports.UI
Imports ESSReports
Imports DevExpress.XtraPrinting
Public Class frmEDU_DanhSach_CanBoLop
    ''' <summary>
    ''' Holds the ID_lop_list of the last selected node that had one. It stays empty until then and
    ''' is passed to the add and edit dialogs.
    ''' </summary>
    Dim ID_lops As String = ""
    Private Sub lorlaVia_CanBoLopList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        trvLop.HienThi_ESSTreeView()
        ' Gives the Add, Edit and Delete buttons to SetQuyenTruyCap once, on load, before any
        ' class is shown.
        SetQuyenTruyCap(Nothing, Me.cmdAdd, Me.cmdEdit, Me.cmdDelete)
    End Sub

    Private Sub lorlaVia_CanBoLopList_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Paints a vertical (90 degree) gradient from gBgColor1 to gBgColor2 over the form's full
        ' size. The brush is disposed after each paint so that repaints don't pile up brushes.
        Dim br As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(br, 0, 0, Me.Width, Me.Height)
        br.Dispose()
    End Sub
    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' A node with an empty ID_lop_list is ignored, so the grid keeps the previous class's
        ' rows.
        If trvLop.ID_lop_list <> "" Then
            ID_lops = trvLop.ID_lop_list
            Dim sv As New DanhSachSinhVien_Bussines(ID_lops, False)
            Dim dv As DataView
            dv = sv.Danh_sach_sinh_vien_Dang_hoc.DefaultView
            dv.AllowDelete = False
            dv.AllowEdit = True
            dv.AllowNew = False
            grcDanhSachChon.DataSource = DanhSachCanBoLop()
        End If
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim arrList As New ArrayList
        ' An empty student ID, False and an empty list open the dialog for a new record in the
        ' current class. The grid is reloaded whatever the dialog returns.
        Dim frm As New lorlaVia_CanBoLop("", ID_lops, False, arrList)
        frm.ShowDialog()
        grcDanhSachChon.DataSource = DanhSachCanBoLop()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim dv As DataView = grvDanhSachChon.DataSource
        If dv IsNot Nothing AndAlso dv.Count > 0 Then
            Dim arrList As New ArrayList
            ' Seeded with "0" so the joined string never starts with a comma. Checking students 12
            ' and 15 gives "0,12,15", while arrList holds only 12 and 15. With nothing checked,
            ' the dialog still opens with "0" and an empty list.
            Dim ID_SV As String = "0"
            For i As Integer = 0 To dv.Count - 1
                If dv(i)("Chon") Then
                    ID_SV += "," & dv(i)("ID_sv")
                    arrList.Add(dv(i)("ID_sv"))
                End If
            Next
            Dim frm As New lorlaVia_CanBoLop(ID_SV, ID_lops, True, arrList)
            frm.ShowDialog()
            grcDanhSachChon.DataSource = DanhSachCanBoLop()
        End If
    End Sub
    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' Answering No leaves before the grid is read or any record is touched.
            If Thongbao("Bạn có muốn chức danh sinh viên không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then Exit Sub
            Dim dv As DataView = grvDanhSachChon.DataSource
            If dv IsNot Nothing AndAlso dv.Count > 0 Then
                'Hủy sinh viên đã chọn
                Dim sv As New CanBoLop_Bussines
                For i As Integer = 0 To dv.Count - 1
                    If dv(i)("Chon") Then
                        ' Each checked row passes its own student ID, starting year and title ID.
                        ' The success message is shown once after the loop, even when no row was
                        ' checked.
                        sv.Xoa_ESSCanBoLop(dv(i)("ID_sv"), dv(i)("Nam_bat_dau"), dv(i)("ID_chuc_danh"))
                    End If
                Next
                Thongbao("Bạn đã xóa chức danh của các sinh viên đã chọn !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                grcDanhSachChon.DataSource = DanhSachCanBoLop()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintList.Click
        Try
            Dim dv As New DataView
            dv = grvDanhSachChon.DataSource
            ' Leaves when no class is bound or it has no rows. This happens before the wait cursor
            ' is set, so nothing needs resetting.
            If dv Is Nothing OrElse dv.Count = 0 Then Exit Sub
            Cursor = Cursors.WaitCursor
            Dim Header As String = ""
            Dim Subheader As String = ""
            Dim Ngaybaocao As String = ""
            Dim Ngayin As String = ""
            Dim Dvchuquan As String = ""
            Dim Dvsudung As String = ""
            Dim Body As String = ""
            Header = "DANH SÁCH CÁN BỘ LỚP"
            ' Each heading part stays empty unless the tree supplies a value. Khoa_hoc is shown
            ' only when it is positive.
            If trvLop.Ten_lop <> "" Then
                Subheader = "Lớp: " & trvLop.Ten_lop.ToUpper
            End If
            If trvLop.Khoa_hoc > 0 Then
                Ngaybaocao = "Khóa học: " & trvLop.Khoa_hoc
            End If
            If trvLop.Ten_he <> "" Then
                Dvsudung = "Hệ đào tạo: " & trvLop.Ten_he
            End If
            If trvLop.Chuyen_nganh <> "" Then
                Body = "C.Ngành: " & trvLop.Chuyen_nganh
            End If
            ' Init runs before the columns are added, so every print builds its column set afresh.
            ' The keys match the DataView's column names, and the widths sum to 750.
            ReportModel.Init()
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 60, "Ma_sv", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 130, "Ho_ten", "", TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 70, "Ten_lop", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Chuc_danh", New CellReport("Chức danh", 100, "Chuc_danh", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Chuc_danh_kiem", New CellReport("Chức danh kiêm", 100, "Chuc_danh_kiem", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Email", New CellReport("Email", 100, "Email", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Dien_thoai_NR", New CellReport("Điện thoại", 100, "Dien_thoai_NR", "", TextAlignment.MiddleCenter, ""))
            'Tạp đối tượng in
            Dim report = New Garvilin_Report_WELLERIO(dv, Printing.PaperKind.A4, False, New Printing.Margins(45, 30, 30, 30), 20, Header, Dvsudung, Body, Ngayin, Dvchuquan, Subheader, Ngaybaocao, "", "", "", True, 9, 9, "")
            ReportModel.PrintXtraReport(report, False, 1)
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored on failure as well, and the error is shown in a message
            ' instead of propagating.
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When no class is selected this returns an empty DataView rather than Nothing. Until a node
    ''' is selected (a tree without classes) the grid has no DataView at all, so the Edit, Delete
    ''' and Print handlers check for Nothing too. It also refreshes ID_lops from the tree as a side
    ''' effect.
    ''' </summary>
    Private Function DanhSachCanBoLop() As DataView
        Try
            Dim dv As New DataView
            If trvLop.ID_lop_list <> "" Then
                ID_lops = trvLop.ID_lop_list
                Dim canbo As New CanBoLop_Bussines(ID_lops)
                dv = canbo.HienThi_ESSCanBoLop_DanhSach.DefaultView
            End If
            Return dv
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub cmdExport_Click(sender As System.Object, e As System.EventArgs) Handles cmdExport.Click
        Try
            ' Both a missing data source and a grid with no rows lead to the same message and no
            ' export.
            If grvDanhSachChon.DataSource Is Nothing OrElse grvDanhSachChon.RowCount <= 0 Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim xls As New ESSUtility.ExportCommon
            xls.ExportFromDevGridViewToExcel(grvDanhSachChon, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
