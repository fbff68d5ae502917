' Imports student housing records from an Excel workbook chosen by the user. One tab assigns
' students to dormitory rooms looked up by room number. The other tab records an outside address
' with householder, phones and province, district and commune. Each tab follows the same order:
' open a file, pick a sheet so its rows land in dt, then press the sync button. The open buttons
' share xlsFileName and workbook, and both sheet combos replace dt. Rows that fail are copied with
' a Ma_loi reason into an error table, which the user can save to Excel.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports Spire.Xls
Imports Spire.Xls.Base
Imports Spire.Xls.Core
Imports Spire.Xls.Core.Collections
Imports Spire.Xls.Core.Spreadsheet
Imports Spire.Xls.Core.Spreadsheet.Collections
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSConnect

Public Class frmImportNoiNgoaiTru
    ''' <summary>
    ''' Set by either open button; the sheet handlers read nothing while it is blank.
    ''' </summary>
    Private xlsFileName As String = ""
    ''' <summary>
    ''' Holds the sheet most recently picked in either tab; both sync buttons iterate it and may add
    ''' a Ma_loi column to it.
    ''' </summary>
    Private dt As New DataTable()
    ''' <summary>
    ''' A single instance reused by both open buttons; each load replaces its contents, and the
    ''' combos list its sheet names.
    ''' </summary>
    Private workbook As New Workbook()
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region "Buoc 1 => 3"
    ''' <summary>
    ''' Step 1 of the nội trú tab: choose and load a workbook, then list its sheets so one can be
    ''' picked.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click
        With dlgOpenFile
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel Cũ (*.xls)|*.xls|Tệp Excel Mới (*.xlsx)|*.xlsx"
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = dlgOpenFile.FileName
            Try
                ' A file that cannot be loaded restores the cursor, reports the message and leaves
                ' the sheet list as it was.
                workbook.LoadFromFile(xlsFileName)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End Try
            ' Selecting a name in this list triggers cmbChonFile_SelectedIndexChanged, which reads
            ' that sheet into dt.
            cmbChonFile.Items.Clear()
            For i As Integer = 0 To workbook.Worksheets.Count - 1
                cmbChonFile.Items.Add(workbook.Worksheets(i).Name)
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChonFile.SelectedIndexChanged
        ' Returns when nothing is selected, for example right after the list has been cleared.
        If cmbChonFile.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If xlsFileName.Trim <> "" Then
            Try
                ' dt is replaced before reading. If the read fails, the Catch reports it and leaves
                ' dt as this empty table.
                dt = New DataTable()
                ' SelectedItem holds a sheet name, so the worksheet is looked up by name, not by
                ' position.
                Dim worksheet As Worksheet = workbook.Worksheets(cmbChonFile.SelectedItem)
                dt = worksheet.ExportDataTable()
                ' A missing Ma_sv column only warns; dt is still kept, and btnDong_bo_Click then
                ' skips every row because its per-row column check fails.
                If Not dt.Columns.Contains("Ma_sv") Then
                    Call Thongbao("File excel này ko chứa cột Ma_sv, cần kiểm tra lại tính đúng đắn", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                End If
            Catch ex As Exception
                Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' For each row, resolves Ma_sv to ID_sv and So_phong_ktx to ID_phong_ktx, then writes a
    ''' dormitory record through NoiNgoaiTru_Bussines. Any row that cannot be resolved or saved goes
    ''' to dt_error with its reason.
    ''' </summary>
    Private Sub btnDong_bo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDong_bo.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Đang khởi tạo dữ liệu...")

            Dim objBussines As New NoiNgoaiTru_Bussines
            Dim objNoiTru As New ESSNoiNgoaiTru
            ' Ma_loi is added before cloning so the error table has the sheet columns plus the
            ' reason. If dt already has Ma_loi, for example a second click on the same sheet or a
            ' reloaded error file, the existing column is kept.
            If Not dt.Columns.Contains("Ma_loi") Then dt.Columns.Add("Ma_loi")
            ' Clone copies only the column layout, so dt_error starts empty and gets rows through
            ' ImportRow.
            Dim dt_error As DataTable = dt.Clone
            Dim i As Integer = 0
            For Each __dtRow As DataRow In dt.Rows
                ' Checked on every row but gives the same answer for the whole sheet.
                If dt.Columns.Contains("Ma_sv") Then
                    i = i + 1
                    ' i counts every row attempted, failed ones included, and is shown only as
                    ' progress.
                    DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Tiến độ: " & i)
                    Try
                        ' Doubling apostrophes keeps a code such as A'1 inside the SQL literal as
                        ' A''1.
                        Dim dtSV As DataTable = Connect.SelectTable("SELECT TOP 1 ID_sv FROM STU_HoSoSinhVien WHERE Ma_sv = N'" & __dtRow("Ma_sv").ToString.Replace("'", "''") & "'")
                        ' A row whose student or room is not found is added to dt_error.
                        If dtSV.Rows.Count > 0 Then
                            ' The room number must match exactly.
                            Dim dt_phong As DataTable = Connect.SelectTable("SELECT TOP 1 ID_phong_ktx, So_phong_ktx FROM STU_PhongKyTucXa WHERE So_phong_ktx = N'" & __dtRow("So_phong_ktx").ToString.Replace("'", "''") & "'")
                            If dt_phong.Rows.Count > 0 Then
                                ' objNoiTru is created once before the loop; each row overwrites
                                ' these four fields before it is saved.
                                objNoiTru.ID_phong_ktx = dt_phong.Rows(0)("ID_phong_ktx")
                                objNoiTru.Ghi_chu = __dtRow("Ghi_chu").ToString
                                objNoiTru.ID_sv = dtSV.Rows(0)("ID_sv").ToString
                                ' A blank date falls back to the current time. Text that CDate
                                ' cannot parse throws, and the outer Catch stores that message as
                                ' Ma_loi.
                                If __dtRow("Tu_ngay").ToString <> "" Then
                                    objNoiTru.Tu_ngay = CDate(__dtRow("Tu_ngay").ToString)
                                Else
                                    objNoiTru.Tu_ngay = Now
                                End If
                                Try
                                    ' For a student who already has a record, the old records go
                                    ' through the two CapNhat calls, and the room found above is
                                    ' then saved with ThemMoi_ESSNoiTru.
                                    If objBussines.CheckExist_svNoiNgoaiTru(dtSV.Rows(0)("ID_sv")) Then
                                        objBussines.CapNhat_ESSNoiNgoaiTru_DenNgay(dtSV.Rows(0)("ID_sv"), objNoiTru.Tu_ngay)
                                        objBussines.CapNhat_ESSNoiNgoaiTru_TrangThaiAll(dtSV.Rows(0)("ID_sv"), 1)
                                    End If
                                    objBussines.ThemMoi_ESSNoiTru(objNoiTru)
                                Catch ex As Exception
                                    __dtRow("Ma_loi") = ex.Message
                                    dt_error.ImportRow(__dtRow)
                                End Try
                            Else
                                __dtRow("Ma_loi") = "Không tìm thấy số phòng ký túc xá"
                                dt_error.ImportRow(__dtRow)
                            End If
                        Else
                            __dtRow("Ma_loi") = "Không tìm thấy mã sinh viên"
                            dt_error.ImportRow(__dtRow)
                        End If
                    Catch ex As Exception
                        __dtRow("Ma_loi") = ex.Message
                        dt_error.ImportRow(__dtRow)
                    End Try
                End If
            Next
            If dt_error.Rows.Count > 0 Then
                If MessageBox.Show("Phát hiện có dữ liệu lỗi, nhấn Yes để tải về dữ liệu lỗi", "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = System.Windows.Forms.DialogResult.Yes Then
                    Dim dlgSave As New SaveFileDialog
                    dlgSave.Filter = "Tệp Excel Cũ (*.xls)|*.xls|Tệp Excel Mới (*.xlsx)|*.xlsx"
                    If dlgSave.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        ' The saved error rows keep the sheet's columns plus Ma_loi, so the file
                        ' can be corrected and loaded again.
                        ExportToExcel(dt_error, False, dlgSave.FileName)
                    End If
                End If
            Else
                Call Thongbao("Thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
            ' Set only when the loop and the report finish without an exception reaching the outer
            ' Catch.
            Me.Tag = 1
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Finally
            ' Runs on both success and failure, so the wait form opened at the start is always
            ' closed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region

#Region "Buoc 4"
    ''' <summary>
    ''' Step 4: builds an empty table with only the expected headers and passes it to ExportToExcel
    ''' as a template.
    ''' </summary>
    Private Sub btnTaiFileNoiTru_Click(sender As Object, e As EventArgs) Handles btnTaiFileNoiTru.Click
        Dim _table As New DataTable
        ' These are the columns that btnDong_bo_Click reads; the names must match the sheet
        ' headers exactly.
        Dim arrColumns As String = "Ma_sv,So_phong_ktx,Tu_ngay,Ghi_chu"
        Dim columns() As String = arrColumns.Split(",")
        For i As Integer = 0 To columns.Length - 1
            _table.Columns.Add(columns(i))
        Next
        ExportToExcel(_table, False, "")
    End Sub
    Private Sub btnTaiFileNgoaiTru_Click(sender As Object, e As EventArgs) Handles btnTaiFileNgoaiTru.Click
        Dim _table As New DataTable
        ' These are the columns that btnDong_bo_ngoai_tru_Click reads; Ten_tinh, Ten_huyen and
        ' Ten_xa are resolved to IDs there.
        Dim arrColumns As String = "Ma_sv,Dienthoai_canhan,Tu_ngay,Dia_chi,Ten_chu_ho,Ten_tinh,Ten_huyen,Ten_xa,Dien_thoai_chu_ho,Ghi_chu"
        Dim columns() As String = arrColumns.Split(",")
        For i As Integer = 0 To columns.Length - 1
            _table.Columns.Add(columns(i))
        Next
        ExportToExcel(_table, False, "")
    End Sub

    ''' <summary>
    ''' Builds one ESSNoiNgoaiTru per row from whichever optional columns are present. It resolves
    ''' the student and the place names, rejects date overlaps, numbers the move, closes earlier
    ''' records and inserts the new one. Failing rows are collected in dtLoi with Ma_loi.
    ''' </summary>
    Private Sub btnDong_bo_ngoai_tru_Click(sender As Object, e As EventArgs) Handles btnDong_bo_ngoai_tru.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Đang khởi tạo dữ liệu...")
            If Not dt.Columns.Contains("Ma_loi") Then dt.Columns.Add("Ma_loi")
            Dim dtLoi As DataTable = dt.Clone()
            Dim Count As Integer = 0
            For Each dRow As DataRow In dt.Rows
                Try
                    Count += 1
                    DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Tiến trình: " & Count)
                    ' Both objects are created fresh for each row, so values never carry over from
                    ' the previous row.
                    Dim _NoiNgoaiTru As New NoiNgoaiTru_Bussines
                    Dim _ESSNgoaiTru As New ESSNoiNgoaiTru
                    ' Each optional field is copied only when the column exists and the cell is
                    ' non-blank; otherwise the property keeps its default.
                    If dt.Columns.Contains("Ten_chu_ho") Then
                        If (dRow("Ten_chu_ho").ToString() <> "") Then
                            _ESSNgoaiTru.Ten_chu_ho = dRow("Ten_chu_ho").ToString()
                        End If
                    End If

                    If dt.Columns.Contains("Dienthoai_canhan") Then
                        If (dRow("Dienthoai_canhan").ToString() <> "") Then
                            _ESSNgoaiTru.Dien_thoai = dRow("Dienthoai_canhan").ToString()
                        End If
                    End If

                    If dt.Columns.Contains("Tu_ngay") Then
                        If (dRow("Tu_ngay").ToString() <> "") Then
                            ' The cell text is assigned to a date property; text that will not
                            ' convert throws, and the row ends up in dtLoi through the Catch
                            ' below.
                            _ESSNgoaiTru.Tu_ngay = dRow("Tu_ngay").ToString()
                        End If
                    End If
                    If dt.Columns.Contains("Dia_chi") Then
                        If (dRow("Dia_chi").ToString() <> "") Then
                            _ESSNgoaiTru.Dia_chi = dRow("Dia_chi").ToString
                        End If
                    End If
                    If dt.Columns.Contains("Dien_thoai_chu_ho") Then
                        If (dRow("Dien_thoai_chu_ho").ToString() <> "") Then
                            _ESSNgoaiTru.Dien_thoai_GD = dRow("Dien_thoai_chu_ho").ToString
                        End If
                    End If
                    If dt.Columns.Contains("Ghi_chu") Then
                        If (dRow("Ghi_chu").ToString() <> "") Then
                            _ESSNgoaiTru.Ghi_chu = dRow("Ghi_chu").ToString()
                        End If
                    End If

                    ' An unknown code skips the row with an error. A missing column or a blank
                    ' code does not stop the row, and ID_sv keeps its default.
                    If dt.Columns.Contains("Ma_sv") Then
                        If (dRow("Ma_sv").ToString() <> "") Then

                            Dim dtSV As DataTable = Connect.SelectTable("SELECT TOP 1 ID_sv FROM STU_HoSoSinhVien WHERE Ma_sv = N'" & dRow("Ma_sv").ToString.Replace("'", "''") & "'")
                            If dtSV.Rows.Count > 0 Then
                                _ESSNgoaiTru.ID_sv = dtSV.Rows(0)("ID_sv")
                            Else
                                dRow("Ma_loi") = "Không tìm thấy mã sinh viên"
                                dtLoi.ImportRow(dRow)
                                Continue For
                            End If
                        End If
                    End If

                    If dt.Columns.Contains("Ten_tinh") Then
                        If (dRow("Ten_tinh").ToString() <> "") Then
                            ' Province, district and commune are each matched by substring, the
                            ' district within the province found and the commune within the
                            ' district found.
                            Dim dtTinh As DataTable = Connect.SelectTable("SELECT TOP 1 ID_tinh FROM STU_Tinh WHERE Ten_tinh LIKE N'%" & dRow("Ten_tinh").ToString.Replace("'", "''") & "%'")
                            If dtTinh.Rows.Count > 0 Then
                                _ESSNgoaiTru.ID_tinh = dtTinh.Rows(0)("ID_tinh")
                            End If
                        End If
                    End If
                    If dt.Columns.Contains("Ten_huyen") Then
                        If (dRow("Ten_huyen").ToString() <> "") Then
                            ' The @ID_tinh parameter takes whatever ID_tinh holds after the
                            ' province step, including its default if the province was blank or
                            ' not found.
                            Dim dtHuyen As DataTable = Connect.SelectTable("SELECT TOP 1 ID_huyen FROM STU_Huyen WHERE Ten_huyen LIKE N'%" & dRow("Ten_huyen").ToString.Replace("'", "''") & "%' AND ID_tinh = @ID_tinh", New SqlClient.SqlParameter("@ID_tinh", _ESSNgoaiTru.ID_tinh))
                            If dtHuyen.Rows.Count > 0 Then
                                _ESSNgoaiTru.ID_huyen = dtHuyen.Rows(0)("ID_huyen")
                            End If
                        End If
                    End If
                    If dt.Columns.Contains("Ten_xa") Then
                        If (dRow("Ten_xa").ToString() <> "") Then
                            Dim dtXa As DataTable = Connect.SelectTable("SELECT TOP 1 ID_xa FROM STU_XA WHERE Xa_phuong_tt LIKE N'%" & dRow("Ten_xa").ToString.Replace("'", "''") & "%' AND ID_huyen = @ID_huyen", New SqlClient.SqlParameter("@ID_huyen", _ESSNgoaiTru.ID_huyen))
                            If dtXa.Rows.Count > 0 Then
                                _ESSNgoaiTru.ID_xa = dtXa.Rows(0)("ID_xa")
                            End If
                        End If
                    End If
                    ' Filled through ByRef by CheckTrungNgayNgoaiTru only when it returns False.
                    Dim Ma_loi As String = ""

                    ' Runs before any write, so a rejected row leaves the student's existing
                    ' records untouched.
                    If CheckTrungNgayNgoaiTru(_ESSNgoaiTru.ID_sv, _ESSNgoaiTru.Tu_ngay, Ma_loi) = False Then
                        dRow("Ma_loi") = Ma_loi
                        dtLoi.ImportRow(dRow)
                        Continue For
                    End If

                    ' Lan_chuyen numbers this student's records; MAX returns NULL when none exist.
                    Dim dt_max As DataTable = Connect.SelectTable("Select MAX(Lan_chuyen) FROM STU_NoiNgoaiTru WHERE ID_sv = " & _ESSNgoaiTru.ID_sv)
                    Dim max As Integer = 1

                    If dt_max.Rows.Count > 0 Then
                        If dt_max.Rows(0)(0).ToString <> "" Then
                            ' Example: an existing maximum of 3 gives 4. With no records the cell
                            ' is empty, so max stays at 1.
                            max = dt_max.Rows(0)(0) + 1
                        End If
                    End If
                    _ESSNgoaiTru.Lan_chuyen = max
                    ' A student who already has records gets them closed first, then the new
                    ' record, as the first record of a student.
                    If _NoiNgoaiTru.CheckExist_svNoiNgoaiTru(_ESSNgoaiTru.ID_sv) Then
                        _NoiNgoaiTru.CapNhat_ESSNoiNgoaiTru_DenNgay(_ESSNgoaiTru.ID_sv, _ESSNgoaiTru.Tu_ngay)
                        ' The nội trú sync passes 1 to this same call, while this path passes 0,
                        ' matching the Trang_thai set on the new record.
                        _NoiNgoaiTru.CapNhat_ESSNoiNgoaiTru_TrangThaiAll(_ESSNgoaiTru.ID_sv, 0)
                    End If
                    _ESSNgoaiTru.Trang_thai = 0
                    _NoiNgoaiTru.ThemMoi_ESSNgoaiTru(_ESSNgoaiTru, _ESSNgoaiTru.ID_tinh, _ESSNgoaiTru.ID_huyen, _ESSNgoaiTru.ID_xa, _ESSNgoaiTru.So_nha)

                    ' The personal phone goes to the student profile in both cases, after the
                    ' housing record is written.
                    If _ESSNgoaiTru.Dien_thoai.ToString <> "" Then
                        Dim sql_Update As String = "UPDATE STU_HoSoSINHVIEN SET Dienthoai_canhan = '" & _ESSNgoaiTru.Dien_thoai.Replace("'", "''") & "' WHERE ID_sv = " & _ESSNgoaiTru.ID_sv
                        ' Doubling apostrophes keeps a phone value containing one inside the SQL
                        ' literal.
                        Connect.Execute(sql_Update)
                    End If
                Catch ex As Exception
                    dRow("Ma_loi") = ex.Message
                    dtLoi.ImportRow(dRow)
                End Try

            Next

            If dtLoi.Rows.Count > 0 Then
                If MessageBox.Show("Phát hiện có dữ liệu lỗi, nhấn Yes để tải về dữ liệu lỗi", "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = System.Windows.Forms.DialogResult.Yes Then
                    Dim dlgSave As New SaveFileDialog
                    dlgSave.Filter = "Tệp Excel Cũ (*.xls)|*.xls|Tệp Excel Mới (*.xlsx)|*.xlsx"
                    If dlgSave.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        ExportToExcel(dtLoi, False, dlgSave.FileName)
                    End If
                End If
            Else
                Call Thongbao("Thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the new start date fits beside every stored record of the student. A
    ''' closed record conflicts when its range includes Tu_ngay, inclusive at both ends. For
    ''' example, a record running from day 1 to day 10 rejects a start on day 10. An open record
    ''' (blank Den_ngay) conflicts when it starts on or after Tu_ngay. For example, one starting on
    ''' day 5 rejects day 5 or earlier but accepts day 6.
    ''' </summary>
    Public Function CheckTrungNgayNgoaiTru(ByVal ID_sv As Integer, ByVal Tu_ngay As Date, ByRef Ma_loi As String) As Boolean
        Dim sql As String = "SELECT * FROM STU_NoiNgoaiTru WHERE ID_sv = " & ID_sv
        Dim dt As DataTable = Connect.SelectTable(sql)
        ' kq is never changed, so the result is False only through the early returns inside the
        ' loop.
        Dim kq As Boolean = True
        For Each dr As DataRow In dt.Rows

            ' A null Tu_ngay in the stored row makes this conversion throw, which reaches the
            ' caller's Catch.
            Dim Tu_ngay_chung As Date = dr("Tu_ngay")
            If dr("Den_ngay").ToString() <> "" Then
                Dim Den_ngay As Date = dr("Den_ngay")
                If Tu_ngay_chung <= Tu_ngay And Den_ngay >= Tu_ngay Then

                    Ma_loi = "Sinh viên đã tồn tại nội ngoại trú từ ngày " & Tu_ngay_chung.Date.ToString & " đến ngày " & Den_ngay.Date.ToString
                    Return False
                End If
            Else
                ' The comparison includes the time of day on both sides.
                If Tu_ngay_chung >= Date.Parse(Tu_ngay.ToString) Then
                    Ma_loi = "Sinh viên đã tồn tại nội ngoại trú trong ngày này"
                    Return False
                End If
            End If
        Next

        Return kq
    End Function
    ''' <summary>
    ''' Mirrors btnImport_Click for the ngoại trú tab. Because workbook and xlsFileName are shared,
    ''' this load replaces the file that the other tab's sheet list was built from.
    ''' </summary>
    Private Sub btnMoFileNgoaiTru_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMoFileNgoaiTru.Click
        With dlgOpenFile
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel Cũ (*.xls)|*.xls|Tệp Excel Mới (*.xlsx)|*.xlsx"
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = dlgOpenFile.FileName
            Try
                workbook.LoadFromFile(xlsFileName)
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End Try
            cmbChonFileNgoaiTru.Items.Clear()
            For i As Integer = 0 To workbook.Worksheets.Count - 1
                cmbChonFileNgoaiTru.Items.Add(workbook.Worksheets(i).Name)
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Like cmbChonFile_SelectedIndexChanged, it replaces dt. Whichever combo changed last decides
    ''' the rows that both sync buttons process.
    ''' </summary>
    Private Sub cmbChonFileNgoaiTru_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChonFileNgoaiTru.SelectedIndexChanged
        If cmbChonFileNgoaiTru.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If xlsFileName.Trim <> "" Then
            Try
                ' dt is replaced before reading; if the read fails, the Catch reports it and dt
                ' stays as this empty table.
                dt = New DataTable()
                Dim worksheet As Worksheet = workbook.Worksheets(cmbChonFileNgoaiTru.SelectedItem)
                dt = worksheet.ExportDataTable()
                If Not dt.Columns.Contains("Ma_sv") Then
                    Call Thongbao("File excel này ko chứa cột Ma_sv, cần kiểm tra lại tính đúng đắn", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                End If
            Catch ex As Exception
                Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region


End Class
