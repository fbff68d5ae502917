' Builds a decision record (number, date, term, year, optional attached file) together with a grid
' of students, each given a category plus a percentage or amount, and saves them through
' DanhSachMienGiamHocPhi_Bussines. The constructor chooses new or edit mode through _Edit and
' _ID_QD, and Load and Save both branch on these. The grid's DataView is the shared working set:
' students are added from a search dialog, replaced wholesale by an import dialog, or removed one
' at a time, and picking a category copies its percentage into the focused row. Save checks the
' term and year and that every row has a category, then writes the header first and the student
' rows after it.
Imports DevExpress.Utils
Imports ESSConnect

Public Class lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi
    ''' <summary>
    ''' Id of the decision being edited; it is read only when _Edit is True and stays 0 when the
    ''' parameterless constructor is used.
    ''' </summary>
    Private _ID_QD As Integer = 0
    Private _Edit As Boolean = False
    ''' <summary>
    ''' Opens the form on an existing decision when Edit is True; Load then fills the header and
    ''' grid from that decision's rows.
    ''' </summary>
    Public Sub New(ID_qd As Integer, Edit As Boolean)
        MyBase.New()
        InitializeComponent()
        _Edit = Edit
        _ID_QD = ID_qd
    End Sub
    ''' <summary>
    ''' Leaves _Edit False, so Load skips the edit branch and Save takes the insert path.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Merges the students ticked in the search dialog into the grid; cancelling the dialog rebinds
    ''' the unchanged view.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim dv As New DataView
        dv = grvDanhSachSV.DataSource
        Dim ObjSinhVien As New DataTable
        Dim frm As New lorlaVia_TimKiemSinhVien
        frm.ShowDialog()
        ' A Tag of 1 means the search dialog was confirmed. Anything else, or no student ticked,
        ' leaves the list unchanged.
        If frm.Tag = 1 Then
            ' Only numeric ids survive ToIdList, so the IN list is built from parsed numbers; if
            ' none parse, nothing is queried.
            Dim str_svs As String = ToIdList(frm.pID_svs)
            If str_svs = "" Then Return
            ObjSinhVien = Connect.SelectTable("SELECT CONVERT(BIT,0) AS Chon, a.ID_sv, Ma_sv, Ho_ten, Ngay_sinh,Ten_lop,c.ID_lop" _
                + " FROM STU_HoSoSinhVien a" _
                + " JOIN STU_DanhSach b ON b.ID_sv = a.ID_sv" _
                + " JOIN STU_Lop c ON c.ID_lop = b.ID_lop" _
                + " WHERE b.Trang_thai = 0 AND a.ID_sv IN (" + str_svs + ") ")
            ' These columns start empty; Save refuses to run until every row has an ID_dt, chosen
            ' through the category lookup.
            ObjSinhVien.Columns.Add("Phan_tram")
            ObjSinhVien.Columns.Add("So_tien")
            ObjSinhVien.Columns.Add("ID_dt")
            ' The first addition binds the new table's own view; later additions copy rows into
            ' the existing table by position, so its column order must match this query's. A
            ' student picked again gets a second row.
            If dv Is Nothing Then
                dv = ObjSinhVien.DefaultView
            Else
                For i As Integer = 0 To ObjSinhVien.Rows.Count - 1
                    Dim newRow As DataRow = dv.Table.NewRow()
                    newRow.ItemArray = ObjSinhVien.Rows(i).ItemArray
                    dv.Table.Rows.Add(newRow)
                Next
            End If
        End If
        grcDanhSachSV.DataSource = dv
    End Sub
    ''' <summary>
    ''' Loads the category lookup and the term and year combos; in edit mode it also fills the
    ''' header fields and binds the existing list.
    ''' </summary>
    Private Sub lorlaVia_MienGiam_ThemMoi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ObjDanhMuc As New ESS.Bussines.DanhMuc_Bussines
            Dim obj As DataTable = ObjDanhMuc.DanhMuc_Load("Select ID_dt,Ma_dt,Ten_dt,Phan_tram_mien_giam FROM dmDoiTuongMienGiam")
            ' An empty row is appended so the category lookup offers a blank choice.
            Dim dr As DataRow = obj.NewRow()
            obj.Rows.Add(dr)
            rleDoiTuong.DataSource = obj
            ' Combos are filled before the edit branch sets cmbHoc_ky.SelectedValue, so that value
            ' has an item to match.
            FillCombo()
            If _Edit Then
                Dim dv As New DataView
                Dim obj_ds As New ESS.Bussines.DanhSachMienGiamHocPhi_Bussines
                dv = obj_ds.Load_DanhSachSinhVienMienGiam(_ID_QD).DefaultView
                ' Header fields come from the first list row; a decision with no rows throws here
                ' and the catch shows the message.
                cmbHoc_ky.SelectedValue = dv(0).Item("Hoc_ky")
                cmbNam_hoc.Text = dv(0).Item("Nam_hoc").ToString
                txtSo_QD.Text = dv(0).Item("So_qd").ToString
                dtmNgay_QD.Value = CDate(dv(0).Item("Ngay_qd").ToString)
                grcDanhSachSV.DataSource = dv
            End If
        Catch ex As Exception
            Call Thongbao(ex, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub FillCombo()
        Call Add_Hocky(cmbHoc_ky)
        Call Add_Namhoc(cmbNam_hoc)
    End Sub
    ''' <summary>
    ''' Splits on commas, trims each part and keeps only parts that parse as Long in the invariant
    ''' culture, re-formatted. Example: " 12, abc,7" gives "12,7"; null or empty input gives "".
    ''' </summary>
    Private Function ToIdList(ids As String) As String
        Dim values As New System.Collections.Generic.List(Of String)
        If String.IsNullOrEmpty(ids) Then Return ""
        For Each part As String In ids.Split(","c)
            Dim id As Long
            If Long.TryParse(part.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, id) Then
                values.Add(id.ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        Return String.Join(",", values)
    End Function
    ''' <summary>
    ''' Finds the category row whose key matches the chosen value and writes its Phan_tram_mien_giam
    ''' into the focused student's Phan_tram cell.
    ''' </summary>
    Private Sub rleDoiTuong_EditValueChanged(sender As Object, e As EventArgs) Handles rleDoiTuong.EditValueChanged
        Dim edit As DevExpress.XtraEditors.LookUpEdit = TryCast(sender, DevExpress.XtraEditors.LookUpEdit)
        Dim dr As DataRowView = TryCast(edit.Properties.GetDataSourceRowByKeyValue(edit.EditValue), DataRowView)
        Dim Phan_tram As String = dr("Phan_tram_mien_giam").ToString()
        grvDanhSachSV.SetFocusedRowCellValue("Phan_tram", Phan_tram)
    End Sub
    ''' <summary>
    ''' Writes the decision and its student rows, then closes the form; any exception is shown and
    ''' the form stays open.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim ID_qd As Integer
        Try
            If grvDanhSachSV.RowCount > 0 Then
                If CheckInputData() = False Then Return
                Dim obj_ds As New ESS.Bussines.DanhSachMienGiamHocPhi_Bussines
                Dim objMienGiam As New ESS.Objects.QuyetDinhMienGiam
                Dim objMienGiamDs As New ESS.Objects.ESSDanhSachMienGiamHocPhi
                Dim dv As DataView = grvDanhSachSV.DataSource
                ' Stops at the first row without a category, so no header is written while any row
                ' lacks one.
                For i As Integer = dv.Count - 1 To 0 Step -1
                    If dv(i).Item("ID_dt").ToString = "" Then
                        Thongbao("Vui lòng gán đủ đối tượng cho sinh viên", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                        Return
                    End If
                Next

                If dv Is Nothing Then Return
                Dim file_upload As String = ""
                ' Upload errors are swallowed: file_upload stays empty and the save continues
                ' without an attachment.
                Try
                    If txtFile.Text.Trim <> "" Then
                        file_upload = UploadFile(txtFile.Text, OpenFileDialog1.SafeFileName, "")
                    End If
                Catch ex As Exception

                End Try
                objMienGiam.So_qd = txtSo_QD.Text
                objMienGiam.Ngay_qd = dtmNgay_QD.Value
                objMienGiam.Hoc_ky = cmbHoc_ky.SelectedValue
                objMienGiam.Nam_hoc = cmbNam_hoc.Text
                ' In edit mode an empty file box sends an empty File_dinh_kem with the update.
                objMienGiam.File_dinh_kem = file_upload
                Dim TenSinhVien As String = ""
                ' Edit path: updates the header, deletes every list row of the decision, then
                ' inserts the grid rows again, with no duplicate check.
                If _Edit Then
                    objMienGiam.ID_qd = _ID_QD
                    obj_ds.CapNhat_QuyetDinhMienGiam(objMienGiam)
                    obj_ds.Xoa_DanhSachMienGiam_TrongQuyetDinh(_ID_QD)
                    For i As Integer = 0 To dv.Count - 1
                        If Not dv(i).Item("ID_dt").ToString = "" Then
                            objMienGiamDs = New ESS.Objects.ESSDanhSachMienGiamHocPhi
                            objMienGiamDs.ID_qd = _ID_QD
                            objMienGiamDs.ID_sv = dv(i).Item("ID_sv")
                            objMienGiamDs.ID_lop = dv(i).Item("ID_lop")
                            objMienGiamDs.ID_doi_tuong_TS = dv(i).Item("ID_dt")
                            objMienGiamDs.Hoc_ky = cmbHoc_ky.SelectedValue
                            objMienGiamDs.Nam_hoc = cmbNam_hoc.Text
                            ' Here an amount of "0" counts as absent. Example: So_tien "0" and
                            ' Phan_tram "50" stores Phan_tram 50; blank Phan_tram stores 0.
                            If dv(i).Item("So_tien").ToString <> "" And dv(i).Item("So_tien").ToString <> "0" Then
                                objMienGiamDs.So_tien = dv(i).Item("So_tien")
                            Else
                                objMienGiamDs.Phan_tram = IIf(dv(i).Item("Phan_tram").ToString.Trim <> "", dv(i).Item("Phan_tram").ToString, 0)
                            End If
                            obj_ds.ThemMoi_ESSDanhSachMienGiamHocPhi_QD(objMienGiamDs)
                        Else
                            TenSinhVien &= dv(i).Item("Ho_ten")
                        End If
                    Next
                    Thongbao("Đã cập nhật quyết định miễn giảm thành công !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                    If TenSinhVien <> "" Then
                        Thongbao("Sinh viên (" & TenSinhVien & ") đã tồn tại QĐ miễn giảm trong học kỳ,năm học này", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                    End If
                    SaveLog(mdlEnumNConst.LoaiSuKien.Sua, "Tài khoản " & gobjNguoiDung.UserName & "Sửa quyết định miễn giảm có ID_qd=" & _ID_QD & ",Số QĐ=" & txtSo_QD.Text)
                Else
                    ' Insert path: the header is inserted first and its returned id links every
                    ' list row.
                    ID_qd = obj_ds.ThemMoi_QuyetDinhMienGiam(objMienGiam)
                    ' List rows are inserted only when the header insert returns a positive id;
                    ' otherwise the form stays open with nothing saved.
                    If ID_qd > 0 Then
                        For i As Integer = 0 To dv.Count - 1
                            If Not dv(i).Item("ID_dt").ToString = "" Then
                                objMienGiamDs = New ESS.Objects.ESSDanhSachMienGiamHocPhi
                                objMienGiamDs.ID_qd = ID_qd
                                objMienGiamDs.ID_sv = dv(i).Item("ID_sv")
                                objMienGiamDs.ID_lop = dv(i).Item("ID_lop")
                                objMienGiamDs.ID_doi_tuong_TS = dv(i).Item("ID_dt")
                                objMienGiamDs.Hoc_ky = cmbHoc_ky.SelectedValue
                                objMienGiamDs.Nam_hoc = cmbNam_hoc.Text
                                ' Unlike the edit path, any non-empty So_tien is used, including
                                ' "0", and the percentage is then not set.
                                If dv(i).Item("So_tien").ToString <> "" Then
                                    objMienGiamDs.So_tien = dv(i).Item("So_tien")
                                Else
                                    objMienGiamDs.Phan_tram = IIf(dv(i).Item("Phan_tram").ToString.Trim <> "", dv(i).Item("Phan_tram").ToString, 0)
                                End If
                                ' Rows for which Check_DanhSachMienGiamHocPhi returns non-zero are
                                ' skipped, and the student's name is collected, followed by ", ",
                                ' for the message shown after the success notice.
                                If obj_ds.Check_DanhSachMienGiamHocPhi(objMienGiamDs) = 0 Then obj_ds.ThemMoi_ESSDanhSachMienGiamHocPhi_QD(objMienGiamDs) Else TenSinhVien = TenSinhVien & dv(i).Item("Ho_ten") & ", "
                            End If
                        Next
                    Else
                        Thongbao("Không thêm được quyết định miễn giảm !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                        Exit Sub
                    End If
                    Thongbao("Đã thêm mới quyết định miễn giảm thành công !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                    If TenSinhVien <> "" Then
                        Thongbao("Sinh viên (" & TenSinhVien & ") đã tồn tại QĐ miễn giảm trong học kỳ,năm học này", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                    End If
                    ' The log entry records the new id returned by the header insert.
                    SaveLog(mdlEnumNConst.LoaiSuKien.Them, "Tài khoản " & gobjNguoiDung.UserName & "Thêm quyết định miễn giảm có ID_qd=" & ID_qd)
                End If
                Me.Close()
            Else
                Thongbao("Không có dữ liệu sinh viên", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and focuses the first invalid control when the term or year is missing; both
    ''' checks run, so both controls can be marked.
    ''' </summary>
    Private Function CheckInputData() As Boolean
        Dim ctrl As Control = Nothing
        ' Disposing the provider clears marks left by an earlier failed check.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()
        If cmbHoc_ky.SelectedValue < 0 Then
            SetErrPro(cmbHoc_ky, ErrorProvider1, "Bạn hãy chọn học kỳ !", ErrorIconAlignment.MiddleLeft)
            If ctrl Is Nothing Then ctrl = cmbHoc_ky
        End If
        If cmbNam_hoc.SelectedValue < 0 Then
            SetErrPro(cmbNam_hoc, ErrorProvider1, "Bạn hãy chọn năm học !", ErrorIconAlignment.MiddleLeft)
            If ctrl Is Nothing Then ctrl = cmbNam_hoc
        End If
        If ctrl IsNot Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            ctrl.Focus()
        Else
            CheckInputData = True
        End If
    End Function
    ''' <summary>
    ''' A confirmed import replaces the grid's whole data source with frm.dt_, discarding students
    ''' added before.
    ''' </summary>
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Try
            Dim frm As New frmImport_DanhSachMienGiam
            frm.ShowDialog()
            If frm.Tag = 1 Then
                grcDanhSachSV.DataSource = frm.dt_
            End If
        Catch ex As Exception
            Thongbao("Qúa trình đồng bộ lỗi, kiểm tra lại file excel trước khi thao tác được tiếp tục", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub btnMo_Click(sender As Object, e As EventArgs) Handles btnMo.Click
        ' Only the path is stored here; the upload happens during Save.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtFile.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Deletes only the first selected row; Delete marks the row in its table, and the rebound view
    ''' no longer lists it. Exceptions are rethrown to the caller.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Try
            Dim dv As DataView = grvDanhSachSV.DataSource
            If dv Is Nothing Then Return
            If grvDanhSachSV.GetSelectedRows.Length = 0 Then Return
            Dim Selectrow As Integer = grvDanhSachSV.GetSelectedRows.GetValue(0)
            grvDanhSachSV.GetDataRow(Selectrow).Delete()
            grcDanhSachSV.DataSource = dv
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
