Imports ESS.Bussines
Imports ESS.Objects
Imports Spire.Xls

''' <summary>
''' Imports the postgraduate applicants of a year of intake from a sheet of an Excel file, an
''' application a row, with the columns Ma_ho_so, Ho_ten, Ngay_sinh (d/M/yyyy, may be empty),
''' Gioi_tinh (as STU_GioiTinh names it), Chuyen_nganh (a specialization's name) and Ngoai_ngu_ts. "Xem dữ liệu" shows the sheet's rows;
''' after an import the rows that could not be imported are shown with the reason (Ma_loi).
''' </summary>
Public Class lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH
    Inherits Form

    ''' <summary>
    ''' The chosen intake year; its Text is both the year checked for duplicate application codes
    ''' and the Nam_nhap_hoc stored on each inserted application.
    ''' </summary>
    Friend WithEvents cmbNam As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(130, 15), .Width = 90}
    Friend WithEvents cmdBrowse As New Button With {.Text = "Chọn tệp...", .Location = New Point(12, 50), .Size = New Size(110, 25)}
    Friend WithEvents cmbChonFile As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(130, 51), .Width = 200}
    Friend WithEvents cmdXem As New Button With {.Text = "Xem dữ liệu", .Location = New Point(12, 95), .Size = New Size(110, 28)}
    Friend WithEvents cmdNhap As New Button With {.Text = "Nhập dữ liệu", .Location = New Point(130, 95), .Size = New Size(110, 28)}
    Friend WithEvents cmdClose As New Button With {.Text = "Thoát", .Location = New Point(248, 95), .Size = New Size(82, 28)}
    ''' <summary>
    ''' Holds the workbook loaded by cmdBrowse_Click until the next browse replaces it; DuLieu reads
    ''' sheets from it and treats Nothing as no file chosen.
    ''' </summary>
    Private mWorkbook As Workbook

    Public Sub New()
        Text = "NHẬP DANH SÁCH HỒ SƠ TUYỂN SINH SAU ĐẠI HỌC"
        ClientSize = New Size(345, 135)
        Controls.AddRange(New Control() {New Label With {.Text = "Năm tuyển sinh", .Location = New Point(12, 18), .AutoSize = True},
                                         cmbNam, cmdBrowse, cmbChonFile, cmdXem, cmdNhap, cmdClose})
    End Sub

    Private Sub lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Add_Nam(cmbNam)
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBrowse.Click
        Using dlg As New OpenFileDialog With {.Filter = "Tệp Excel|*.xls;*.xlsx", .InitialDirectory = Application.StartupPath}
            ' Cancelling the dialog leaves the earlier workbook and its sheet list as they were.
            If dlg.ShowDialog() <> DialogResult.OK Then Return
            mWorkbook = New Workbook
            mWorkbook.LoadFromFile(dlg.FileName)
        End Using
        cmbChonFile.Items.Clear()
        For Each sheet As Worksheet In mWorkbook.Worksheets
            cmbChonFile.Items.Add(sheet.Name)
        Next
        ' Picks the first sheet, so a sheet is selected as soon as a file is loaded.
        cmbChonFile.SelectedIndex = 0
    End Sub

    ''' <summary>The chosen sheet's rows as texts; Nothing, with a message, when no file is chosen.</summary>
    Private Function DuLieu() As DataTable
        If mWorkbook Is Nothing OrElse cmbChonFile.SelectedIndex < 0 Then
            Thongbao("Bạn chưa chọn tệp dữ liệu", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Return Nothing
        End If
        ' The sheet is looked up by the name shown in cmbChonFile; the column checks in
        ' cmdNhap_Click expect the sheet's header names to become the table's column names.
        Return mWorkbook.Worksheets(cmbChonFile.Text).ExportDataTable()
    End Function

    Private Sub cmdXem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdXem.Click
        Dim dt As DataTable = DuLieu()
        If dt Is Nothing Then Return
        Using frm As New lorlaVia_NhapDuLieuSinhVien_Xem
            frm.grcDuLieuErrr.DataSource = dt.DefaultView
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub cmdNhap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNhap.Click
        Dim dt As DataTable = DuLieu()
        If dt Is Nothing Then Return
        ' Every required column is checked before any row is read, so a sheet lacking one stops
        ' the import with nothing inserted.
        For Each cot As String In {"Ma_ho_so", "Ho_ten", "Ngay_sinh", "Gioi_tinh", "Chuyen_nganh", "Ngoai_ngu_ts"}
            If Not dt.Columns.Contains(cot) Then
                Thongbao("Trang tính này không có cột " & cot, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
        Next
        ' Both catalogues are loaded once per import: Tim matches a cell against their second
        ' column, and the insert takes the matched row's first column as the ID.
        Dim chuyen_nganh As DataTable = New DanhMuc_Bussines().DanhMuc_Load("STU_ChuyenNganh", "ID_chuyen_nganh", "Chuyen_nganh")
        Dim gioi_tinh As DataTable = New DanhMuc_Bussines().DanhMuc_Load("STU_GioiTinh", "ID_gioi_tinh", "Gioi_tinh")
        ' Clone copies the sheet's columns but none of its rows; Ma_loi is added to hold the
        ' reason each rejected row carries into the error form.
        Dim loi As DataTable = dt.Clone()
        loi.Columns.Add("Ma_loi")
        Dim bll As New TUYENSINH_BLL
        Dim so_ho_so As Integer = 0
        For Each r As DataRow In dt.Rows
            Dim ma As String = r("Ma_ho_so").ToString().Trim()
            ' Date.MinValue stands for no birth date and is turned into Nothing when the
            ' application is built.
            Dim ngay_sinh As Date = Date.MinValue
            Dim cn As DataRow = Tim(chuyen_nganh, r("Chuyen_nganh"))
            Dim gt As DataRow = Tim(gioi_tinh, r("Gioi_tinh"))
            Dim ma_loi As String = ""
            ' The checks run in this order and only the first failure is kept: a row with a badly
            ' formed date and an unknown gender is reported only for the date. The duplicate-code
            ' lookup runs last, so only rows that pass every other check reach it.
            If ma = "" OrElse r("Ho_ten").ToString().Trim() = "" Then
                ma_loi = "Thiếu mã hồ sơ hoặc họ tên"
            ElseIf r("Ngay_sinh").ToString().Trim() <> "" AndAlso Not Date.TryParseExact(r("Ngay_sinh").ToString().Trim(), "d/M/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, ngay_sinh) Then
                ma_loi = "Ngày sinh không đúng dạng ngày/tháng/năm"
            ElseIf gt Is Nothing Then
                ma_loi = "Không có giới tính này"
            ElseIf cn Is Nothing Then
                ma_loi = "Không có chuyên ngành này"
            ElseIf Not bll.checkMaHoSo(ma, cmbNam.Text) Then
                ma_loi = "Mã hồ sơ đã có trong năm " & cmbNam.Text
            End If
            If ma_loi <> "" Then
                loi.ImportRow(r)
                ' ImportRow appends the copy at the end of loi, so the last row is the one that
                ' gets the reason.
                loi.Rows(loi.Rows.Count - 1)("Ma_loi") = ma_loi
                Continue For
            End If
            ' The IDs come from column 0 of the matched catalogue rows, an empty birth date is
            ' stored as Nothing, and the receiving user is the signed-in gobjNguoiDung.
            bll.Insert_HoSoTemp_TuyenSinh_TiepNhan(New HoSo With {.Ma_ho_so = ma, .Ho_ten = r("Ho_ten").ToString().Trim(),
                .Ngay_sinh = If(ngay_sinh = Date.MinValue, Nothing, CObj(ngay_sinh)), .ID_gioi_tinh = gt(0), .ID_chuyen_nganh = cn(0),
                .Ngoai_ngu_ts = r("Ngoai_ngu_ts").ToString().Trim(), .Nam_nhap_hoc = cmbNam.Text, .Nguon_du_lieu = 0,
                .Ngay_dang_ky = Today, .UserName_tiep_nhan = gobjNguoiDung.UserName, .UserID_tiep_nhan = gobjNguoiDung.UserID})
            so_ho_so += 1
        Next
        Thongbao("Đã nhập " & so_ho_so & " hồ sơ, " & loi.Rows.Count & " dòng lỗi", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        If loi.Rows.Count > 0 Then
            Using frm As New lorlaVia_NhapDuLieuSinhVien_Loi(loi)
                frm.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>The catalogue row whose name is the cell's text (ignoring case), or Nothing.</summary>
    Private Shared Function Tim(ByVal danh_muc As DataTable, ByVal o As Object) As DataRow
        ' Compares each catalogue row's second column with the trimmed cell text, ignoring case
        ' under the current culture; with duplicate names the first row wins, and a DBNull cell
        ' becomes "" and matches only an empty name.
        Return danh_muc.Rows.Cast(Of DataRow).FirstOrDefault(Function(c) String.Equals(c(1).ToString(), o.ToString().Trim(), StringComparison.CurrentCultureIgnoreCase))
    End Function

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
