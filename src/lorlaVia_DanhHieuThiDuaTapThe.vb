''' <summary>
''' A form for handling class-level titles, with two grids. The left grid (grdDanhSachLop) lists
''' classes that have no title for the chosen term, year and title. The right grid
''' (grdViewDSDanhHieu) lists classes that already have one. Load fills the combos and caches the
''' class list in mdvLop, and LoadData later passes that cache to both business queries. Add moves
''' checked classes from left to right and stamps them with the chosen title, level and reason,
''' touching only the grids until Save writes each right-hand row. Delete removes the stored record
''' at once and moves the class back to the left grid. The Loader flag stops combo changes from
''' reloading the grids until Load has finished.
''' </summary>
Public Class lorlaVia_DanhHieuThiDuaTapThe
    ''' <summary>
    ''' Stays False until the last line of Load, so the combo fills during Load do not trigger
    ''' LoadData before mdvLop exists.
    ''' </summary>
    Private Loader As Boolean = False
    Private Sub lorlaVia_DanhHieuThiDuaTapThe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Combo()
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)

        Dim obj As New ESS.Bussines.DanhMuc_Bussines
        Dim tblDanhMuc As DataTable

        tblDanhMuc = obj.DanhMuc_Load("dmCapKhenThuongKyLuat", "ID_cap", "Ten_cap")
        FillCombo(cmbID_cap, tblDanhMuc)

        Dim mdv As DataView
        mdv = obj.DanhMuc_Load("STU_DanhHieu", "ID_danh_hieu", "Danh_hieu").DefaultView
        ' Only titles with ID 1 or 3 are offered, both in this combo and in the rows that Add
        ' stamps.
        mdv.RowFilter = " ID_danh_hieu=1 Or ID_danh_hieu=3"
        FillCombo(cmbID_danh_hieu, mdv)


        SetUpDataGridView(grdDanhSachLop)
        SetUpDataGridView(grdViewDSDanhHieu)
        Dim lop As New ESS.Bussines.Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        ' The cached view's table is what LoadData hands to DanhSach_LopChuaXet and
        ' DanhSach_LopDaXet. It must be set before Loader turns True.
        mdvLop = lop.Danh_sach_lop_dang_hoc().DefaultView
        SetQuyenTruyCap(cmdSave, cmdAdd, Nothing, cmdDelete)
        Loader = True
    End Sub
    Private Sub lorlaVia_DanhHieuThiDuaTapThe_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The 90-degree angle runs the gradient from gBgColor1 at the top to gBgColor2 at the
        ' bottom across the whole client area. The brush is disposed right after the fill.
        Dim myBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
        myBrush.Dispose()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            If Not CheckInputData() Then Exit Sub

            Dim objDanhHieuBus As New ESS.Bussines.DanhHieuThiDuaTapThe_Bussines(gobjNguoiDung.dsID_lop)     'Nguoi dung truy cap
            ' The right grid only has a view after LoadData. Before a search this is Nothing, and
            ' mdv.Count throws into the catch below.
            Dim mdv As DataView = grdViewDSDanhHieu.DataSource
            ' One object is reused for every row, and each property is reassigned on every pass,
            ' so no value carries over between rows.
            Dim objDanhHieu As New ESS.Objects.ESSDanhHieuThiDuaTapThe
            Dim i As Integer
            For i = 0 To mdv.Count - 1
                ' Semester and year come from the combos at save time, not from the rows.
                objDanhHieu.Hoc_ky = cmbHoc_ky.SelectedValue
                objDanhHieu.ID_danh_hieu = mdv(i).Item("ID_danh_hieu")
                objDanhHieu.Ly_do = mdv(i).Item("Ly_do")
                objDanhHieu.ID_lop = mdv(i).Item("ID_lop")
                ' The year is taken from the combo's Text, while the term uses SelectedValue, and
                ' the Delete handler keys records the same way.
                objDanhHieu.Nam_hoc = cmbNam_hoc.Text
                objDanhHieu.ID_cap = mdv(i).Item("ID_cap")
                ' The existence check uses only term, year and class, not the title. A class that
                ' already has a record for that term is therefore updated to this row's title
                ' rather than given a second record.
                If objDanhHieuBus.CheckExist_svDanhHieuThiDuaTapThe(objDanhHieu.Hoc_ky, objDanhHieu.Nam_hoc, objDanhHieu.ID_lop) Then
                    objDanhHieuBus.CapNhat_ESSDanhHieuThiDuaTapThe(objDanhHieu)
                Else
                    objDanhHieuBus.ThemMoi_ESSDanhHieuThiDuaTapThe(objDanhHieu)
                End If
            Next
            Thongbao("Đã cập nhật thành công danh sách sinh viên xét danh hiệu thi đua !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            If Not CheckInputData() Then Exit Sub
            ' These New views are replaced at once by the grids' sources. The local mdvLop hides
            ' the field of the same name inside this method.
            Dim mdvLop As New DataView
            Dim mdvChinh As New DataView
            mdvLop = grdDanhSachLop.DataSource
            mdvChinh = grdViewDSDanhHieu.DataSource
            If mdvLop Is Nothing OrElse mdvLop.Count <= 0 Then Exit Sub
            Dim drNew As DataRow
            Dim i As Integer
            ' The loop runs backwards because deleting a row drops it from mdvLop and shifts later
            ' positions. With three rows where 0 and 2 are checked, row 2 goes first and position
            ' 0 is still the right row.
            For i = mdvLop.Count - 1 To 0 Step -1
                ' Chon is the check-box column. Its value is converted to Boolean, so the grid
                ' must have filled it.
                If mdvLop(i).Item("Chon") Then
                    drNew = mdvChinh.Table.NewRow
                    drNew.Item("Chon") = False
                    drNew.Item("ID_lop") = mdvLop(i).Item("ID_lop")
                    drNew.Item("Ten_lop") = mdvLop(i).Item("Ten_lop")
                    drNew.Item("Khoa_hoc") = mdvLop(i).Item("Khoa_hoc")
                    drNew.Item("Ten_he") = mdvLop(i).Item("Ten_he")
                    drNew.Item("Ten_khoa") = mdvLop(i).Item("Ten_khoa")
                    drNew.Item("Chuyen_nganh") = mdvLop(i).Item("Chuyen_nganh")
                    ' Title, level and reason come from the form controls at the moment of the
                    ' move, so every class moved in one click gets the same values.
                    drNew.Item("ID_danh_hieu") = cmbID_danh_hieu.SelectedValue
                    drNew.Item("ID_cap") = cmbID_cap.SelectedValue
                    drNew.Item("Ly_do") = txtLy_do.Text
                    drNew.Item("Danh_hieu") = cmbID_danh_hieu.Text
                    mdvLop(i).Row.Delete()
                    mdvChinh.Table.Rows.Add(drNew)
                End If
            Next
            ' AcceptChanges makes the deletions final and marks the new rows unchanged. Nothing
            ' reaches the database until Save.
            mdvLop.Table.AcceptChanges()
            mdvChinh.Table.AcceptChanges()
            txtSoLop.Text = mdvLop.Count
            txtSoLop1.Text = mdvChinh.Count
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            Dim mdvDanhSach As New DataView
            Dim mdvLop As New DataView
            mdvDanhSach = grdViewDSDanhHieu.DataSource
            mdvLop = grdDanhSachLop.DataSource
            ' The guard covers a right grid with no rows. The left grid's view is used unchecked.
            If mdvDanhSach Is Nothing OrElse mdvDanhSach.Count <= 0 Then Exit Sub
            Dim drNew As DataRow
            Dim objDanhHieuBus As New ESS.Bussines.DanhHieuThiDuaTapThe_Bussines(gobjNguoiDung.dsID_lop)
            Dim i As Integer
            ' The loop runs backwards for the same index-shift reason as in Add.
            For i = mdvDanhSach.Count - 1 To 0 Step -1
                If mdvDanhSach(i).Item("Chon") Then
                    ' The stored record is deleted here, per checked row, using the term and year
                    ' in the combos, with no Save needed. The class then returns to the left grid
                    ' without its title, level or reason.
                    objDanhHieuBus.Xoa_ESSDanhHieuThiDuaTapThe(cmbHoc_ky.SelectedValue, cmbNam_hoc.Text, mdvDanhSach(i).Item("ID_lop"))
                    drNew = mdvLop.Table.NewRow
                    drNew.Item("Chon") = False
                    drNew.Item("ID_lop") = mdvDanhSach(i).Item("ID_lop")
                    drNew.Item("Ten_lop") = mdvDanhSach(i).Item("Ten_lop")
                    drNew.Item("Khoa_hoc") = mdvDanhSach(i).Item("Khoa_hoc")
                    drNew.Item("Ten_he") = mdvDanhSach(i).Item("Ten_he")
                    drNew.Item("Ten_khoa") = mdvDanhSach(i).Item("Ten_khoa")
                    drNew.Item("Chuyen_nganh") = mdvDanhSach(i).Item("Chuyen_nganh")
                    mdvDanhSach(i).Row.Delete()
                    mdvLop.Table.Rows.Add(drNew)
                End If
            Next
            ' Accepting changes on both tables keeps the moved rows as plain, unchanged rows,
            ' matching what Add leaves behind.
            mdvDanhSach.Table.AcceptChanges()
            mdvLop.Table.AcceptChanges()
            txtSoLop.Text = mdvLop.Count
            txtSoLop1.Text = mdvDanhSach.Count
        Catch ex As Exception
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private mdvLop As DataView
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim mdvPrint As New DataView
        If grdViewDSDanhHieu.DataSource Is Nothing Then Exit Sub
        ' The report receives the view's underlying table, not the view itself.
        mdvPrint = grdViewDSDanhHieu.DataSource
        Me.Cursor = Cursors.WaitCursor
        Dim HienThi As New lorlaVia_XemBaoCao
        HienThi.ShowDialog("RpDanhSachDanhHieuTapThe", mdvPrint.Table, "", "", "", "")
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub cmdExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportExcel.Click
        Try
            If grdViewDSDanhHieu.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim objExport As New ESSUtility.ExportCommon
            ' The export reads straight from the right grid control, so it shows what the grid
            ' currently holds, including unsaved moves.
            objExport.ExportFromDataGridViewToExcel(grdViewDSDanhHieu, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub cmdSeach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeach.Click
        ' The search button does the same reload as changing the title, term or year combos.
        LoadData()
    End Sub
    Private Sub optAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        Try
            Dim mdv As New DataView
            mdv = grdDanhSachLop.DataSource
            ' Before any search the grid source is Nothing. The resulting exception lands in the
            ' catch and shows the generic message.
            If mdv.Count <= 0 Then Exit Sub
            For i = 0 To mdv.Count - 1
                ' Every row's Chon is set to match the check box. AcceptChanges then keeps these
                ' ticks from standing as pending edits.
                mdv(i).Item("Chon") = optAll.Checked
            Next
            mdv.Table.AcceptChanges()
        Catch ex As Exception
            Thongbao("Có lỗi bạn hãy liên hệ nhà cung cấp !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub optAll1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll1.CheckedChanged
        Try
            Dim mdv As New DataView
            mdv = grdViewDSDanhHieu.DataSource
            ' This handler mirrors optAll for the right grid and has the same Nothing case before
            ' a search.
            If mdv.Count <= 0 Then Exit Sub
            For i = 0 To mdv.Count - 1
                mdv(i).Item("Chon") = optAll1.Checked
            Next
            mdv.Table.AcceptChanges()
        Catch ex As Exception
            Thongbao("Có lỗi bạn hãy liên hệ nhà cung cấp !", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            ' Starting with 1=1 lets each filter be appended with " and ". For example, system 2
            ' and faculty 5 give "1=1 and ID_he=2 and ID_khoa=5". A combo value of 0 or below adds
            ' no condition.
            Dim vsFilter As String = "1=1"
            Dim objLop_Bus As New ESS.Bussines.Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
            ' The class list is fetched fresh here, and only its filtered IDs are used. The
            ' business calls below still get the cached mdvLop table.
            Dim mdvDSLop As DataView = objLop_Bus.Danh_sach_lop_dang_hoc().DefaultView
            If cmbID_he.SelectedValue > 0 Then
                vsFilter += " and ID_he=" & cmbID_he.SelectedValue
            End If
            If cmbID_khoa.SelectedValue > 0 Then
                vsFilter += " and ID_khoa=" & cmbID_khoa.SelectedValue
            End If
            If cmbKhoa_hoc.SelectedValue > 0 Then
                vsFilter += " and Khoa_hoc=" & cmbKhoa_hoc.SelectedValue
            End If
            mdvDSLop.RowFilter = vsFilter
            Dim ID_lop As String = ""
            For i = 0 To mdvDSLop.Count - 1
                ' The IDs are joined with commas and the trailing comma is cut. For example, 4, 7
                ' and 9 give "4,7,9," and then "4,7,9".
                ID_lop += mdvDSLop(i)("ID_lop") & ","
            Next
            ' If no class matches, the method returns and both grids and counters keep their
            ' previous contents.
            If ID_lop = "" Then Exit Sub
            ID_lop = ID_lop.Substring(0, ID_lop.Length - 1)

            Me.Cursor = Cursors.WaitCursor
            Dim objSvBus As New ESS.Bussines.DanhSachSinhVien_Bussines(ID_lop, False)
            Dim tblsv As DataTable = objSvBus.Danh_sach_sinh_vien_Dang_hoc()
            ' The current students of the filtered classes, read just above, are passed into the
            ' business object along with term and year.
            Dim objDanhHieuBus As New ESS.Bussines.DanhHieuThiDuaTapThe_Bussines(ID_lop, "P1", 0, cmbHoc_ky.SelectedValue, cmbNam_hoc.Text, tblsv)
            Dim mdvLopChuaXet As New DataView
            ' The left-grid query gets the filtered ID list. The right-grid query below does not,
            ' and both use the chosen title.
            mdvLopChuaXet = objDanhHieuBus.DanhSach_LopChuaXet(mdvLop.Table, cmbHoc_ky.SelectedValue, cmbNam_hoc.Text, ID_lop, cmbID_danh_hieu.SelectedValue).DefaultView
            grdDanhSachLop.DataSource = mdvLopChuaXet
            Dim mdvLopDaXet As DataView
            mdvLopDaXet = objDanhHieuBus.DanhSach_LopDaXet(mdvLop.Table, cmbHoc_ky.SelectedValue, cmbNam_hoc.Text, cmbID_danh_hieu.SelectedValue).DefaultView
            grdViewDSDanhHieu.DataSource = mdvLopDaXet

            txtSoLop.Text = mdvLopChuaXet.Count
            txtSoLop1.Text = mdvLopDaXet.Count

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here too, because an exception skips the reset in the try block.
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Function CheckInputData() As Boolean
        Dim ctrlFocus As Control = Nothing
        ' The provider is disposed before each check so that icons from an earlier failed check do
        ' not remain.
        If Not (ErrorProvider1 Is Nothing) Then
            ErrorProvider1.Dispose()
        End If

        ' Only a missing selection is rejected. SelectedValue is Nothing when the combo has no
        ' item chosen.
        If (cmbID_danh_hieu.SelectedValue Is Nothing) Then
            SetErrPro(cmbID_danh_hieu, ErrorProvider1, "Bạn hãy chọn danh hiệu thi đua !", ErrorIconAlignment.MiddleLeft)
            If (ctrlFocus Is Nothing) Then
                ctrlFocus = cmbID_danh_hieu
            End If
        End If
        If (cmbID_cap.SelectedValue Is Nothing) Then
            SetErrPro(cmbID_cap, ErrorProvider1, "Bạn hãy chọn cấp công nhận danh hiệu khen thưởng !", ErrorIconAlignment.MiddleLeft)
            If (ctrlFocus Is Nothing) Then
                ctrlFocus = cmbID_cap
            End If
        End If
        ' ctrlFocus holds the first failing control, so focus goes to the title combo before the
        ' level combo.
        If (Not (ctrlFocus) Is Nothing) Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", vbCritical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            ctrlFocus.Focus()
            Exit Function
        End If
        CheckInputData = True
    End Function

    Private Sub Fill_Combo()
        ' These three combos feed LoadData's filters, where a selected value above 0 narrows the
        ' class list.
        Dim objBus As New ESS.Bussines.Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        Dim tbl As New DataTable
        tbl = objBus.He_dao_tao()
        FillCombo(cmbID_he, tbl)
        tbl = objBus.Khoa()
        FillCombo(cmbID_khoa, tbl)
        tbl = objBus.Khoa_hoc()
        FillCombo(cmbKhoa_hoc, tbl)
    End Sub

    ''' <summary>
    ''' Fires when the title, term or year combo changes, including when the code sets SelectedValue.
    ''' Any change reloads both grids from the data source, dropping unsaved moves.
    ''' </summary>
    Private Sub cmbHoc_ky_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_danh_hieu.SelectedIndexChanged, cmbHoc_ky.SelectedIndexChanged, cmbNam_hoc.SelectedIndexChanged
        ' This guard stops reloads while Load is still filling the combos.
        If Not Loader Then Exit Sub
        LoadData()
    End Sub

    Private Sub grdViewDSDanhHieu_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdViewDSDanhHieu.CurrentCellChanged
        Try
            Dim mdv As New DataView
            mdv = grdViewDSDanhHieu.DataSource
            If mdv.Count <= 0 Then Exit Sub
            ' CurrentRow.Index is used as a position in the view because the view is the grid's
            ' data source. If the row's title differs from the combo, this assignment fires the
            ' combo handler, which reloads both grids. Any exception in this method, such as there
            ' being no current row, is ignored.
            cmbID_danh_hieu.SelectedValue = mdv(grdViewDSDanhHieu.CurrentRow.Index).Item("ID_danh_hieu")
            txtLy_do.Text = mdv(grdViewDSDanhHieu.CurrentRow.Index).Item("Ly_do").ToString
            cmbID_cap.SelectedValue = mdv(grdViewDSDanhHieu.CurrentRow.Index).Item("ID_cap")
        Catch ex As Exception
        End Try
    End Sub

End Class
