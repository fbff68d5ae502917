' Maintains room records in one form: the four combo boxes (cmbCo_so, cmbToa_nha, cmbTang_nha,
' cmbLoai_phong) both filter the room grid and supply the keys of a room being added or edited,
' and four text boxes hold its other fields. The add and edit flags turn the buttons into a
' two-click cycle. The first click on cmdAdd or cmdEdit enters a mode that locks the grid and
' unlocks the text boxes. The second click validates with CheckInputData and saves through
' objPhongKTX_BLL. cmdDelete cancels either mode or, outside them, deletes the focused room, and
' every save, cancel and delete ends with LoadGrid.
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSUtility

Public Class lorlaVia_DMPhongKTX
    Private objPhongKTX_BLL As New PhongKyTucXa_Bussines("", 0)
    Private dtPhong As DataTable
    Private drPhong As DataRow
    ''' <summary>
    ''' Mode flags. Entering add mode hides cmdEdit and entering edit mode hides cmdAdd, so at most
    ''' one of them is True at a time.
    ''' </summary>
    Private add As Boolean = False
    Private edit As Boolean = False

    Public Sub New()
        InitializeComponent()
        dtPhong = objPhongKTX_BLL.DanhSachPhongKTX()
    End Sub

    Private Sub lorlaVia_DMPhongKTX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadComBo()
    End Sub
    ''' <summary>
    ''' Runs once at Load. Three lookups come from the database through DanhMuc_Bussines, while the
    ''' floor list is built in memory.
    ''' </summary>
    Private Sub LoadComBo()
        Dim dmBUS As New DanhMuc_Bussines
        Dim Sql As String = "select ID_co_so, Ten_co_so from PLAN_COSODAOTAO"
        Dim dtCoSo As DataTable = dmBUS.LoadDanhMuc(Sql)
        FillCombo(cmbCo_so, dtCoSo)

        Sql = "select ID_nha_ktx, Ten_nha from STU_ToaNhaKyTucXa"
        Dim dtToaNha As DataTable = dmBUS.LoadDanhMuc(Sql)
        FillCombo(cmbToa_nha, dtToaNha)

        ' Floors are fixed at 1 to 10, so a room on any other floor cannot be selected, filtered
        ' or saved from this form.
        Dim dtTang As New DataTable
        dtTang.Columns.Add("Tang", GetType(Integer))
        For i As Integer = 1 To 10
            Dim newRow As DataRow = dtTang.NewRow()
            newRow.Item("Tang") = i
            dtTang.Rows.Add(newRow)
        Next
        FillCombo(cmbTang_nha, dtTang)

        Sql = "select ID_loai_phong, Loai_phong from STU_LoaiPhongKTX"
        Dim dtLoaiPhong As DataTable = dmBUS.LoadDanhMuc(Sql)
        FillCombo(cmbLoai_phong, dtLoaiPhong)
    End Sub
    Private Sub LoadGrid()
        ' Re-reads every room on each call, so the grid always reflects the database after a save
        ' or delete.
        dtPhong = objPhongKTX_BLL.DanhSachPhongKTX()
        ' The view is taken over a copy, so its RowFilter never touches dtPhong itself.
        Dim dv As DataView = dtPhong.Copy.DefaultView
        ' The "1=1" seed lets each selected combo append " AND ..." without tracking whether it is
        ' the first condition. For example, with Co_so 2 and floor 3 chosen, the filter is "1=1
        ' AND ID_co_so = 2 AND ID_tang = 3". With nothing chosen, every room shows.
        Dim filter As String = "1=1"
        If cmbCo_so.SelectedIndex > -1 Then
            filter &= " AND ID_co_so = " & cmbCo_so.SelectedValue
        End If
        If cmbToa_nha.SelectedIndex > -1 Then
            filter &= " AND ID_nha_ktx = " & cmbToa_nha.SelectedValue
        End If
        If cmbTang_nha.SelectedIndex > -1 Then
            filter &= " AND ID_tang = " & cmbTang_nha.SelectedValue
        End If
        If cmbLoai_phong.SelectedIndex > -1 Then
            filter &= " AND ID_loai_phong = " & cmbLoai_phong.SelectedValue
        End If
        dv.RowFilter = filter

        grcDanhSach.DataSource = dv
    End Sub
    ''' <summary>
    ''' Any of the four combos changing refilters the grid. That includes the resets in cmdAdd_Click
    ''' and the assignments in cmdEdit_Click, which is why the edited row is captured before them.
    ''' </summary>
    Private Sub cmbToa_nha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTang_nha.SelectedIndexChanged, cmbToa_nha.SelectedIndexChanged, cmbLoai_phong.SelectedIndexChanged, cmbCo_so.SelectedIndexChanged, cmbCo_so.SelectedIndexChanged
        Try
            LoadGrid()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' True means browse mode, with the grid usable and the text boxes locked. False means entry
    ''' mode, the reverse. The combos stay enabled either way because they also serve as the filter.
    ''' </summary>
    Private Sub Enable(ByVal check As Boolean)
        grcDanhSach.Enabled = check
        txtSo_phong_ktx.Enabled = Not check
        txtSo_tien.Enabled = Not check
        txtSuc_chua.Enabled = Not check
        txtThiet_bi.Enabled = Not check
    End Sub
    ''' <summary>
    ''' Checks every field instead of stopping at the first gap, so all missing inputs get an error
    ''' icon at once. Focus then goes to the first missing one in top-to-bottom order. A text box
    ''' counts as filled for any non-empty text, including spaces.
    ''' </summary>
    Private Function CheckInputData() As Boolean
        Dim ctl As Control = Nothing
        ' Clears the icons left from a previous failed attempt before marking the current gaps.
        If ErrPro IsNot Nothing Then ErrPro.Dispose()
        ' A combo with no selection (SelectedIndex -1, as after the reset in cmdAdd_Click) has no
        ' SelectedValue and fails here.
        If cmbCo_so.SelectedValue Is Nothing Then
            SetErrPro(cmbCo_so, ErrPro, "Bạn hãy chọn cơ sở !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbCo_so
        End If
        If cmbToa_nha.SelectedValue Is Nothing Then
            SetErrPro(cmbToa_nha, ErrPro, "Bạn hãy chọn tòa nhà!", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbToa_nha
        End If
        If cmbTang_nha.SelectedValue Is Nothing Then
            SetErrPro(cmbTang_nha, ErrPro, "Bạn hãy chọn tầng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbTang_nha
        End If
        If cmbLoai_phong.SelectedValue Is Nothing Then
            SetErrPro(cmbLoai_phong, ErrPro, "Bạn hãy chọn loại phòng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = cmbLoai_phong
        End If
        If txtSo_phong_ktx.Text = "" Then
            SetErrPro(txtSo_phong_ktx, ErrPro, "Bạn hãy điền số phòng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = txtSo_phong_ktx
        End If
        If txtSuc_chua.Text = "" Then
            SetErrPro(txtSuc_chua, ErrPro, "Bạn hãy điền số phòng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = txtSuc_chua
        End If
        If txtSo_tien.Text = "" Then
            SetErrPro(txtSo_tien, ErrPro, "Bạn hãy điền số phòng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = txtSo_tien
        End If
        If txtThiet_bi.Text = "" Then
            SetErrPro(txtThiet_bi, ErrPro, "Bạn hãy điền số phòng !", ErrorIconAlignment.MiddleLeft)
            If ctl Is Nothing Then ctl = txtThiet_bi
        End If
        ' ctl stays Nothing only when every check passed.
        If ctl Is Nothing Then
            Return True
        Else
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ctl.Focus()
            Return False
        End If
    End Function
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            If Not add Then
                Enable(False)
                ' Clearing the combos fires the filter handler, so the grid shows all rooms. It
                ' also forces the user to pick every key again before CheckInputData accepts the
                ' save.
                cmbCo_so.SelectedIndex = -1
                cmbToa_nha.SelectedIndex = -1
                cmbTang_nha.SelectedIndex = -1
                cmbLoai_phong.SelectedIndex = -1
                txtSo_phong_ktx.Text = ""
                txtSo_tien.Text = ""
                txtSuc_chua.Text = ""
                txtThiet_bi.Text = ""
                cmdEdit.Visible = False
                cmdAdd.Text = "Lưu lại"
                cmdDelete.Text = "Hủy"
                add = True
            Else
                ' On failure the form stays in add mode with the entered values kept, so the user
                ' can correct them and click again.
                If Not CheckInputData() Then
                    Return
                End If
                Dim obj As New ESSPhongKyTucXa
                obj.ID_co_so = cmbCo_so.SelectedValue
                obj.ID_nha_ktx = cmbToa_nha.SelectedValue
                obj.ID_tang = cmbTang_nha.SelectedValue
                obj.ID_loai_phong = cmbLoai_phong.SelectedValue
                obj.So_phong_ktx = txtSo_phong_ktx.Text
                obj.So_tien_mot_nguoi = txtSo_tien.Text
                obj.Suc_chua = txtSuc_chua.Text
                obj.Thiet_bi = txtThiet_bi.Text
                ' New room values come only from the controls. No row in the grid is involved.
                objPhongKTX_BLL.ThemMoi_ESSPhongKyTucXa(obj)
                ' The grid is reloaded before leaving add mode, and it is still filtered by the
                ' combos just saved, so the new room is among the rows shown.
                LoadGrid()
                Enable(True)
                cmdEdit.Visible = True
                cmdAdd.Text = "Thêm"
                cmdDelete.Text = "Xóa"
                add = False
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            If Not edit Then
                ' Without a focused room, the click is ignored and the form stays in browse mode.
                If grvDanhSach.GetFocusedDataRow Is Nothing Then Return
                ' Setting the combos refilters the grid and moves its focus, so the room is kept first.
                drPhong = grvDanhSach.GetFocusedDataRow
                cmbCo_so.SelectedValue = drPhong.Item("ID_co_so")
                cmbToa_nha.SelectedValue = drPhong.Item("ID_nha_ktx")
                cmbTang_nha.SelectedValue = drPhong.Item("ID_tang")
                cmbLoai_phong.SelectedValue = drPhong.Item("ID_loai_phong")
                txtSo_phong_ktx.Text = drPhong.Item("So_phong_ktx").ToString
                txtSuc_chua.Text = drPhong.Item("Suc_chua").ToString
                txtSo_tien.Text = drPhong.Item("So_tien_mot_nguoi").ToString
                txtThiet_bi.Text = drPhong.Item("Thiet_bi").ToString

                Enable(False)
                cmdAdd.Visible = False
                cmdEdit.Text = "Lưu lại"
                cmdDelete.Text = "Hủy"
                edit = True
            Else
                ' As in add mode, a failed check keeps edit mode and drPhong, so the next click
                ' retries the same room.
                If Not CheckInputData() Then
                    Return
                End If
                Dim obj As New ESSPhongKyTucXa
                ' The room ID comes from the room loaded for editing, wherever the grid's focus is now.
                obj.ID_phong_ktx = drPhong.Item("ID_phong_ktx")
                obj.ID_co_so = cmbCo_so.SelectedValue
                obj.ID_nha_ktx = cmbToa_nha.SelectedValue
                obj.ID_tang = cmbTang_nha.SelectedValue
                obj.ID_loai_phong = cmbLoai_phong.SelectedValue
                obj.So_phong_ktx = txtSo_phong_ktx.Text
                obj.So_tien_mot_nguoi = txtSo_tien.Text
                obj.Suc_chua = txtSuc_chua.Text
                obj.Thiet_bi = txtThiet_bi.Text
                ' The grid reloads with the combos still set to the edited values, so the saved
                ' room stays visible if its keys match.
                objPhongKTX_BLL.CapNhat_ESSPhongHocKyTucXa(obj)
                LoadGrid()
                Enable(True)
                cmdAdd.Visible = True
                cmdEdit.Text = "Sửa"
                cmdDelete.Text = "Xóa"
                edit = False
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' In add or edit mode the button acts as Cancel. It restores browse mode and both
            ' buttons, and reloads the grid without saving. The entered values stay in the
            ' controls.
            If add Or edit Then
                Enable(True)
                LoadGrid()
                cmdAdd.Visible = True
                cmdEdit.Visible = True
                cmdAdd.Text = "Thêm"
                cmdEdit.Text = "Sửa"
                cmdDelete.Text = "Xóa"
                add = False
                edit = False
                Return
            End If
            ' Only an explicit Yes proceeds. Any other answer leaves the room untouched.
            If Not Thongbao("Bạn có chắc chắn muốn xóa phòng này không?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = vbYes Then Exit Sub
            ' The deleted room is whichever row has grid focus. In browse mode that is the row the
            ' user selected, because the grid is enabled.
            objPhongKTX_BLL.Xoa_ESSPhongKyTucXa(CInt(grvDanhSach.GetFocusedDataRow.Item("ID_phong_ktx")))
            LoadGrid()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing needs no cleanup of the mode flags, since they live only in this form instance.
        Me.Close()
    End Sub
End Class
