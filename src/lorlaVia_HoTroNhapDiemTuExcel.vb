' Imports rows from a chosen sheet of an Excel workbook into a grid and then saves them, grouped
' by the f_soqdinh column, as ESSQuyetDinhThoiHoc header records with per-student detail records
' through DanhSachXetLenLop_Bussines. The flow runs in a fixed order: cmdOpen lists the workbook's
' sheets in cmbChonFile, choosing a sheet fills grdDSSV, cmdFontFile can convert the grid's text
' font, and cmdSave validates the combos and writes every decision group. The Loader flag is
' shared state that keeps the sheet-loading handler quiet until the form has loaded and while a
' sheet is being read. The grid's DataTable is the single data source that cmdSave reads back.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSUtility

Public Class lorlaVia_HoTroNhapDiemTuExcel
    ''' <summary>
    ''' Gate for cmbChonFile_SelectedIndexChanged: False until Load has finished, and False again
    ''' while a sheet is being read into the grid.
    ''' </summary>
    Dim Loader As Boolean = False
    ''' <summary>
    ''' Full path of the workbook picked in cmdOpen_Click, reused by every later OLE DB connection;
    ''' empty means no file has been opened yet.
    ''' </summary>
    Private xlsFileName As String = ""
    Dim clsCTDT As ChuongTrinhDaoTao_Bussines
    Dim clsDiem As New Diem_Bussines
    Dim mKy_phu As Boolean = False
    Dim dt As DataTable
    Private Sub lorlaVia_NhapDiemExcel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then HandleCombo_Delkey(Me)
    End Sub

    ''' <summary>
    ''' Fills the term, year, reason and decision-type combos from the category tables, and sets
    ''' Loader to True only at the end, so sheet selection is ignored until setup is complete.
    ''' </summary>
    Private Sub lorlaVia_NhapDiemExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)
        Dim objDM As New DanhMuc_Bussines
        Dim dt As DataTable

        dt = objDM.DanhMuc_Load("dmLyDoRa", "ID_ly_do_ra", "Ten_ly_do_ra")
        FillCombo(cmbLy_do_vao_ra, dt)

        dt = objDM.DanhMuc_Load("dmLoaiQuyetDinh", "ID_qd", "Ten_qd")
        FillCombo(cmbLoai_qd, dt)

        getFont(cmbFont)
        SetQuyenTruyCap(Nothing, cmdSave, Nothing, Nothing)
        Loader = True
    End Sub

    Private Sub lorlaVia_NhapDiemExcel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' A new gradient brush is built on every paint from the current size so the fill always
        ' covers the whole form, and it is disposed straight after use.
        Dim GradientBrush As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(GradientBrush, 0, 0, Me.Width, Me.Height)
        GradientBrush.Dispose()

    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        With dlgOpenFile
            .Filter = "Tệp Excel (*.xls, *.xlsx)|*.xls; *.xlsx"
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = dlgOpenFile.FileName
            Try
                'Chọn sheet
                cmbChonFile.DataSource = Nothing
                cmbChonFile.Items.Clear()
                Dim objcon As OleDbConnection
                Dim objSchemaTable As DataTable    'Bảng lưu thông tin về Schema
                ' HDR=YES makes the ACE provider treat the sheet's first row as column names,
                ' which is where names such as f_soqdinh and f_masv used by cmdSave come from.
                objcon = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 12.0;HDR=YES;""")
                objcon.Open()
                ' The Tables schema lists the workbook's sheets; the connection is only needed for
                ' this list and is closed right away.
                objSchemaTable = objcon.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
                objcon.Close()
                If objSchemaTable.Rows.Count > 0 Then FillCombo(cmbChonFile, objSchemaTable.DefaultView, "TABLE_NAME", "TABLE_NAME")
                ' The combo was cleared above, so selecting index 0 raises SelectedIndexChanged,
                ' which loads the first sheet into the grid without a second click.
                If cmbChonFile.Items.Count > 0 Then cmbChonFile.SelectedIndex = 0

            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChonFile.SelectedIndexChanged
        If Not Loader Then Exit Sub
        If cmbChonFile.SelectedIndex < 0 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If xlsFileName.Trim <> "" Then
            Try
                ' Loader is dropped while reading and restored on both the success and the Catch
                ' path, so a failed read still leaves later selections working.
                Loader = False
                grdDSSV.DataSource = Nothing
                Dim con As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 12.0;HDR=YES;""")
                ' The sheet name from the schema list is put in brackets as the table name, and
                ' the data adapter opens and closes the connection by itself.
                Dim cmd As New OleDbDataAdapter("SELECT * FROM [" & cmbChonFile.Text & "]", con)
                Dim dtSV As New DataTable
                cmd.Fill(dtSV)
                grdDSSV.DataSource = dtSV
                Loader = True
            Catch ex As Exception
                Loader = True
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdFontFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFontFile.Click
        If cmbFont.Text <> "" Then
            If grdDSSV.DataSource IsNot Nothing Then
                Me.Cursor = Cursors.WaitCursor
                ' Converts the text in the grid's current DataTable in place, so cmdSave later
                ' saves the converted values.
                Convert_font(cmbFont.Text, grdDSSV.DataSource)
                Me.Cursor = Cursors.Default
            Else
                Thongbao("Không có dữ liệu để chuyển đổi, bạn hãy mở file dữ liệu để chuyển đổi ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Else
            Thongbao("Bạn hãy chọn font chữ của file dữ liệu nguồn !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            cmbFont.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each sheet row is handled by its f_soqdinh group: the whole group at its first row, the
    ''' numbers done being kept in strSo_quyet_dinh_qc.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Created before the Try so the Finally block can close it on every exit, including the
        ' early exit when validation fails.
        Dim frm As New lorlaVia_ProgressBar
        Try

            If Not Check_valid() Then Exit Sub
            Me.Cursor = Cursors.Default
            Dim bus As New DanhSachXetLenLop_Bussines
            Dim busDm As New DanhMuc_Bussines
            ' The grid's source is the DataTable built from the sheet; with no sheet loaded it is
            ' Nothing and the resulting exception is shown by the outer Catch.
            Dim dt As DataTable = DirectCast(grdDSSV.DataSource, DataTable)

            ' dv is the table's DefaultView; filtering it never changes dt_SoQD.Rows, so the index
            ' j keeps walking the unfiltered rows.
            Dim dv As DataView = dt.DefaultView
            Dim ID_HocKy As Integer = cmbHoc_ky.SelectedValue
            Dim NamHoc As String = cmbNam_hoc.Text
            Dim dt_SoQD As DataTable = (CType(grdDSSV.DataSource, DataTable))
            Dim dtSoQD As DataTable
            Dim clsDS As New DanhSach_Bussines
            frm.Master_Max = dt_SoQD.Rows.Count
            ' Comma-joined list of decision numbers already handled, used to process each number
            ' only once, at the first row where it appears.
            Dim strSo_quyet_dinh_qc As String = ""
            For j As Integer = 0 To dt_SoQD.Rows.Count - 1
                Dim so_qd As String = dt_SoQD.Rows(j)("f_soqdinh").ToString.Trim
                Dim ngay_quyet_dinh As Date
                ' The decision date is taken only from the group's first row and is converted from
                ' its text form; a blank cell leaves the default Date value.
                If dt_SoQD.Rows(j)("f_ngayqd").ToString.Trim <> "" Then
                    ngay_quyet_dinh = dt_SoQD.Rows(j)("f_ngayqd").ToString.Trim
                Else
                    ngay_quyet_dinh = CDate(Nothing)
                End If
                ' Appending a trailing comma and searching for ",number," makes this an exact
                ' match. Example: after numbers 12 and 7 the list is ",12,7"; for 7 the test finds
                ' ",7," in ",12,7," and skips the row, while for 1 it finds nothing, because
                ' ",12," does not contain ",1,".
                If so_qd <> "" AndAlso Not (strSo_quyet_dinh_qc & ",").Contains("," & so_qd & ",") Then
                    Try
                        ' A filter expression that cannot be parsed skips the row without adding
                        ' its number to the handled list, so a later row with the same number
                        ' tries again.
                        dv.RowFilter = "f_soqdinh='" + so_qd.ToString.Trim + "'"
                    Catch
                        Continue For

                    End Try
                    ' ToTable copies the filtered rows into a separate table, so the student loop
                    ' is not affected by later changes to the view's filter.
                    dtSoQD = dv.ToTable

                    If dtSoQD.Rows.Count > 0 Then
                        Dim objNew As New ESSDanhSachXetLenLop
                        objNew.Hoc_ky = ID_HocKy
                        objNew.Nam_hoc = NamHoc
                        objNew.So_qd = so_qd
                        objNew.Ngay_qd = ngay_quyet_dinh
                        objNew.Ly_do = cmbLy_do_vao_ra.Text
                        objNew.Loai_qd = cmbLoai_qd.SelectedValue
                        objNew.ID_ly_do_ra = cmbLy_do_vao_ra.SelectedValue
                        Dim rID_ESSQuyetDinhThoiHoc As Integer

                        ' A result greater than zero is the ID of an existing header for this
                        ' number, term and year; that header is updated and its ID reused,
                        ' otherwise a new one is inserted below.
                        rID_ESSQuyetDinhThoiHoc = bus.KiemTraTonTai_ESSQuyetDinhThoiHoc(so_qd, ID_HocKy, NamHoc)
                        If rID_ESSQuyetDinhThoiHoc > 0 Then

                            bus.CapNhat_ESSQuyetDinhThoiHoc(objNew, rID_ESSQuyetDinhThoiHoc)
                            For k As Integer = 0 To dtSoQD.Rows.Count - 1

                                ' Set again on each pass to the same group size so the progress
                                ' form's inner bar matches this group.
                                frm.Slave_Max = dtSoQD.Rows.Count

                                Try
                                    ' Students are matched by the f_masv code; an empty ID from
                                    ' getID_sv means no match, and that row only produces a
                                    ' message.
                                    Dim masv = dtSoQD.Rows(k)("f_masv").ToString.Trim
                                    Dim rid_sv As String = ""
                                    rid_sv = clsDS.getID_sv(masv)
                                    If rid_sv <> "" Then
                                        Dim clsThongTinSinhVien As New ThongTinSinhVien_Bussines(rid_sv, False)

                                        Dim objnew1 As New ESSDanhSachXetLenLop
                                        objnew1.ID_sv = rid_sv
                                        ' The student's current class is read from the stored
                                        ' student record, not from the sheet.
                                        objnew1.ID_lop_cu = clsThongTinSinhVien.ESSThongTinSinhVien.ID_lop
                                        objnew1.ID_qd = rID_ESSQuyetDinhThoiHoc
                                        objnew1.Loai_qd = cmbLoai_qd.SelectedValue
                                        objnew1.ID_lop_moi = 0
                                        ' Only for decision types 4 and 5 is the new class
                                        ' resolved from the f_tenlop name, with quotes doubled. If
                                        ' the name is not found, the student is reported, progress
                                        ' is advanced, and Continue For moves on to the next
                                        ' student without saving.
                                        If cmbLoai_qd.SelectedValue = 4 Or cmbLoai_qd.SelectedValue = 5 Then
                                            Dim sqlStr = "SELECT distinct ID_lop,Ten_lop FROM STU_Lop where Ten_lop='" & dtSoQD.Rows(k)("f_tenlop").ToString.Trim.Replace("'", "''") & "'"
                                            Dim dtLop As DataTable = busDm.DanhMuc_Load(sqlStr)
                                            If dtLop.Rows.Count > 0 Then
                                                objnew1.ID_lop_moi = dtLop.Rows(0)("ID_lop")
                                            Else
                                                Thongbao("Tên lớp " & dtSoQD.Rows(k)("f_tenlop").ToString.Trim.ToUpper & " của sinh viên: " & dtSoQD.Rows(k)("f_holotvn").ToString.Trim & " " & dtSoQD.Rows(k)("f_tenvn").ToString.Trim & " được xét học tiếp " & vbCrLf & "Không tồn tại trong CSDL.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                                frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                                Continue For
                                            End If
                                        End If
                                        ' A detail that already exists for this header and student
                                        ' is updated instead of being inserted twice. When
                                        ' chkThongBao is checked the user must confirm each
                                        ' update, and answering No leaves that detail unchanged.
                                        Dim ridstu_ESSQuyetDinhThoiHocChiTiet As Integer = bus.KiemTraTonTai_ESSQuyetDinhThoiHocChiTiet(rID_ESSQuyetDinhThoiHoc, rid_sv)
                                        If ridstu_ESSQuyetDinhThoiHocChiTiet > 0 Then
                                            If chkThongBao.Checked Then
                                                If Thongbao("Quyết định của sinh viên này đã được cập nhật, bạn muôn tiếp tục không? ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                                                    bus.CapNhat_ESSQuyetDinhThoiHocChiTiet(objnew1, rID_ESSQuyetDinhThoiHoc, rid_sv)
                                                End If
                                            Else
                                                bus.CapNhat_ESSQuyetDinhThoiHocChiTiet(objnew1, rID_ESSQuyetDinhThoiHoc, rid_sv)
                                            End If

                                        Else
                                            bus.ThemMoi_ESSQuyetDinhThoiHocChiTiet(objnew1)
                                        End If
                                    Else
                                        Thongbao("Không tồn tại sinh viên có Mã:  " & masv & " - " & dtSoQD.Rows(k)("f_holotvn").ToString.Trim & " " & dtSoQD.Rows(k)("f_tenvn").ToString.Trim & " trong CSDL.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                    End If
                                    frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                Catch ex As Exception
                                    Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                    frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                End Try
                            Next
                        Else
                            ' New header path: the ID returned by the insert links every detail
                            ' record of this group.
                            rID_ESSQuyetDinhThoiHoc = bus.ThemMoi_ESSQuyetDinhThoiHoc(objNew)
                            For k As Integer = 0 To dtSoQD.Rows.Count - 1
                                frm.Slave_Max = dtSoQD.Rows.Count

                                Try
                                    Dim masv = dtSoQD.Rows(k)("f_masv").ToString.Trim
                                    Dim rid_sv As String = ""
                                    rid_sv = clsDS.getID_sv(masv)
                                    If rid_sv <> "" Then
                                        Dim clsThongTinSinhVien As New ThongTinSinhVien_Bussines(rid_sv, False)
                                        Dim objnew1 As New ESSDanhSachXetLenLop
                                        objnew1.ID_sv = rid_sv
                                        objnew1.ID_lop_cu = clsThongTinSinhVien.ESSThongTinSinhVien.ID_lop
                                        objnew1.ID_qd = rID_ESSQuyetDinhThoiHoc
                                        objnew1.ID_lop_moi = 0
                                        ' Same class lookup as in the update path; an unknown
                                        ' class name skips only this student.
                                        If cmbLoai_qd.SelectedValue = 4 Or cmbLoai_qd.SelectedValue = 5 Then
                                            Dim sqlStr = "SELECT distinct ID_lop,Ten_lop FROM STU_Lop where Ten_lop='" & dtSoQD.Rows(k)("f_tenlop").ToString.Trim.Replace("'", "''") & "'"
                                            Dim dtLop As DataTable = busDm.DanhMuc_Load(sqlStr)
                                            If dtLop.Rows.Count > 0 Then
                                                objnew1.ID_lop_moi = dtLop.Rows(0)("ID_lop")
                                            Else
                                                Thongbao("Tên lớp " & dtSoQD.Rows(k)("f_tenlop").ToString.Trim.ToUpper & " của sinh viên: " & dtSoQD.Rows(k)("f_holotvn").ToString.Trim & " " & dtSoQD.Rows(k)("f_tenvn").ToString.Trim & " được xét học tiếp ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                                frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                                Continue For
                                            End If
                                        End If
                                        objnew1.Loai_qd = cmbLoai_qd.SelectedValue
                                        ' The detail check is still needed here because a student
                                        ' can appear twice in the same group; in this path an
                                        ' existing detail is updated without asking for
                                        ' confirmation.
                                        Dim ridstu_ESSQuyetDinhThoiHocChiTiet As Integer = bus.KiemTraTonTai_ESSQuyetDinhThoiHocChiTiet(rID_ESSQuyetDinhThoiHoc, rid_sv)
                                        If ridstu_ESSQuyetDinhThoiHocChiTiet > 0 Then
                                            bus.CapNhat_ESSQuyetDinhThoiHocChiTiet(objnew1, rID_ESSQuyetDinhThoiHoc, rid_sv)
                                        Else
                                            bus.ThemMoi_ESSQuyetDinhThoiHocChiTiet(objnew1)
                                        End If
                                    Else
                                        Thongbao("Không tồn tại sinh viên có Mã:  " & masv & " - " & dtSoQD.Rows(k)("f_holotvn").ToString.Trim & " " & dtSoQD.Rows(k)("f_tenvn").ToString.Trim & " trong CSDL.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                    End If
                                    frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                Catch ex As Exception
                                    Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                                    frm.Show(j, k, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                                End Try

                            Next
                        End If
                    Else
                        frm.Show(j, 0, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                    End If
                    ' "1=1" matches every row, which clears the group filter before the next
                    ' decision number is processed.
                    dv.RowFilter = "1=1"
                Else
                    frm.Show(j, 0, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                End If
                ' Every number is recorded here once its row has been handled, blanks included, so
                ' the first occurrence controls each group.
                strSo_quyet_dinh_qc = strSo_quyet_dinh_qc & "," & so_qd.ToString.Trim


            Next
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Finally
            frm.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the five required combos in order and marks every empty one with an icon, but moves
    ''' focus only to the first empty one. Returns False after a beep and a message if any check
    ''' fails.
    ''' </summary>
    Private Function Check_valid() As Boolean
        Dim objInvalid As Control = Nothing

        ' Disposing ErrorProvider1 first removes the icons left by an earlier failed check, so
        ' only the current problems are shown.
        If (ErrorProvider1 IsNot Nothing) Then ErrorProvider1.Dispose()

        If cmbHoc_ky.SelectedIndex < 0 Then
            SetErrPro(cmbHoc_ky, ErrorProvider1, "Bạn phải chọn học kỳ", ErrorIconAlignment.MiddleLeft)
            If (objInvalid Is Nothing) Then objInvalid = cmbHoc_ky
        End If
        If cmbNam_hoc.SelectedIndex < 0 Then
            SetErrPro(cmbNam_hoc, ErrorProvider1, "Bạn phải chọn năm học", ErrorIconAlignment.MiddleLeft)
            If (objInvalid Is Nothing) Then objInvalid = cmbNam_hoc
        End If
        If cmbLoai_qd.SelectedIndex < 0 Then
            SetErrPro(cmbLoai_qd, ErrorProvider1, "Bạn phải chọn loại quyết định", ErrorIconAlignment.MiddleLeft)
            If (objInvalid Is Nothing) Then objInvalid = cmbLoai_qd
        End If

        If cmbLy_do_vao_ra.SelectedIndex < 0 Then
            SetErrPro(cmbLy_do_vao_ra, ErrorProvider1, "Bạn phải chọn lý do ra", ErrorIconAlignment.MiddleLeft)
            If (objInvalid Is Nothing) Then objInvalid = cmbLy_do_vao_ra
        End If
        If cmbChonFile.SelectedIndex < 0 Then
            SetErrPro(cmbChonFile, ErrorProvider1, "Bạn phải chọn Sheet ", ErrorIconAlignment.MiddleLeft)
            If (objInvalid Is Nothing) Then objInvalid = cmbChonFile
        End If

        If (objInvalid Is Nothing) Then
            Return True
        Else
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ' The False result is set through the function name, and the method falls through to
            ' End Function after focus is moved.
            Check_valid = False
            objInvalid.Focus()
        End If
    End Function
End Class
