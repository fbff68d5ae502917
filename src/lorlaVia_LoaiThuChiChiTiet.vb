' Maintains income/expense type records through a grid, a name combo and an amount box, switching
' between a browse mode and an edit mode. Load binds the grid to HienThi_ESSLoaiThuChi, locks the
' amount box and calls Fill_Data, which copies the focused row's ID and row handle into
' mID_thu_chi and mIdx. Add and Edit unlock the amount box and set mEdit. Save validates the
' amount, writes either an update or an insert through LoaiThuChi_Bussines, rebinds the grid and
' returns to browse mode. Delete and Save both act on the mID_thu_chi and mIdx that Fill_Data last
' read, so they follow whichever row was focused at that time.
Imports DevExpress.XtraGrid.Views.Grid

Public Class lorlaVia_LoaiThuChiChiTiet
    ''' <summary>
    ''' Chooses between update (True, set by Edit) and insert (False, set by Add) when Save runs.
    ''' </summary>
    Private mEdit As Boolean = False
    Private mID_thu_chi As Integer = 0
    ''' <summary>
    ''' Stays False until Load has bound the grid, so the focus-change handler ignores any
    ''' FocusedRowChanged raised before then.
    ''' </summary>
    Private Loader As Boolean = False
    ''' <summary>
    ''' Holds the grid's focused row handle as read by Fill_Data. It is passed to CapNhat_ESSObject
    ''' and Xoa_ESSObject.
    ''' </summary>
    Private mIdx As Integer = 0
    Private Sub frmLoaiThuChi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtv As DataView
        Dim objDm = New ESS.Bussines.LoaiThuChi_Bussines
        dtv = objDm.HienThi_ESSLoaiThuChi().DefaultView
        grcLoaiThuChiChiTiet.DataSource = dtv
        Enabled_Control(False)
        SetQuyenTruyCap(cmdSave, cmdAdd, Nothing, cmdDelete)
        ' Loader is set before Fill_Data so that later focus changes refresh the selection.
        Loader = True
        Fill_Data()
    End Sub

    Private Sub frmLapDanhSachThuKhac_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' An angle of 90 makes the gradient run vertically from gBgColor1 to gBgColor2 across the
        ' whole form. A new brush is created and disposed on every paint.
        Dim LGB As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(LGB, 0, 0, Me.Width, Me.Height)
        LGB.Dispose()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            ' Only the amount box is cleared. The combo keeps its text, which becomes the new
            ' record's name.
            Clear_Control()
            Visible_Button(False)
            Enabled_Control(True)
            mEdit = False
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            Enabled_Control(True)
            Visible_Button(False)
            mEdit = True
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' Only user group -1 may delete. Every other group gets the refusal message and
            ' nothing is removed.
            If gobjNguoiDung.UserGroup <> -1 Then
                ThongBao("Bạn không có quyền xóa loại thu chi này, Quản trị hệ thống mới được phép xóa !",
                         MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                ' OkOnly is zero, so the dialog is effectively Yes/No, and answering No leaves
                ' before any delete call.
                If ThongBao("Bạn có muốn xóa loại thu chi này không ?", MsgBoxStyle.YesNo + MsgBoxStyle.OkOnly,
                            "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then Exit Sub
                Dim objDm = New ESS.Bussines.LoaiThuChi_Bussines
                ' Both deletes use the ID and row handle that Fill_Data captured, not a fresh read
                ' of the grid.
                objDm.Xoa_ESSLoaiThuChi(mID_thu_chi)
                objDm.Xoa_ESSObject(mIdx)
                Dim dt As DataTable = objDm.HienThi_ESSLoaiThuChi()
                grcLoaiThuChiChiTiet.DataSource = dt.DefaultView
                ThongBao("Bạn đã xóa thành công loại thu chi.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            If Not CheckInputData() Then Exit Sub
            Dim objDm = New ESS.Bussines.LoaiThuChi_Bussines
            Dim objdt As New ESS.Objects.ESSLoaiThuChi
            objdt.ID_thu_chi = mID_thu_chi
            ' The name is taken from the combo's text, so in add mode whatever is typed or shown
            ' there becomes Ten_thu_chi.
            objdt.Ten_thu_chi = Me.cmbID_thu_chi.Text
            ' CheckInputData has already accepted the text. CInt rounds to even, so "2.5" saves as
            ' 2.
            objdt.So_tien = CInt(txtSo_tien.Text.Trim)
            ' Every record saved here gets the same four flags; only the name, amount and ID come
            ' from the form.
            objdt.Hoc_phi = False
            objdt.Theo_nien_khoa = True
            objdt.Thu_bat_buoc = False
            objdt.Thu_chi = True
            If mEdit Then
                objDm.CapNhat_ESSLoaiThuChi(objdt)
                objDm.CapNhat_ESSObject(objdt, mIdx)
            Else
                ' A name already present blocks the insert, and the form stays in edit mode
                ' because the method exits before restoring the buttons.
                If Not objDm.CheckExist_LoaiThuChi(objdt.Ten_thu_chi) Then
                    Dim id_thu_chi As Integer = 0
                    ' The insert returns the new ID, which must be stored on objdt before
                    ' ThemMoi_ESSObject so the second record carries it.
                    id_thu_chi = objDm.ThemMoi_ESSLoaiThuChi(objdt)
                    objdt.ID_thu_chi = id_thu_chi
                    objDm.ThemMoi_ESSObject(objdt)
                Else
                    Thongbao("Loại thu chi này đã tồn tại !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly,
                             "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If
            End If
            ' The grid is rebound from the database after every successful save so the new or
            ' changed row appears.
            Dim dt As DataTable = objDm.HienThi_ESSLoaiThuChi()
            grcLoaiThuChiChiTiet.DataSource = dt.DefaultView
            Visible_Button(True)
            Enabled_Control(False)
            Thongbao("Bạn đã cập nhật thành công loại thu chi !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly,
                     "Thông báo", ContentAlignment.MiddleCenter)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Visible_Button(True)
            Enabled_Control(False)
            ' Reloads mID_thu_chi from the focused row after the edit is abandoned.
            Fill_Data()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Function CheckInputData() As Boolean
        Dim ctrlFocus As Control = Nothing
        ' Any previous error provider is disposed before the checks run.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()
        ' The checks are exclusive. Only the first failing rule (empty, then non-numeric, then not
        ' above zero) is reported. For example, "abc" gets the type message and "0.4" becomes CInt
        ' 0, which fails the > 0 rule. A numeric text too large for Integer makes CInt throw here,
        ' and the caller's Catch shows that message.
        If txtSo_tien.Text.Trim = "" Then
            SetErrPro(txtSo_tien, ErrorProvider1, "Bạn hãy nhập Số tiền !",
                      ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = txtSo_tien
        ElseIf Not IsNumeric(txtSo_tien.Text.Trim) Then
            SetErrPro(txtSo_tien, ErrorProvider1, "Bạn hãy nhập Số tiền là kiểu số !",
                      ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = txtSo_tien
        ElseIf CInt(txtSo_tien.Text.Trim) <= 0 Then
            SetErrPro(txtSo_tien, ErrorProvider1, "Bạn hãy nhập Số tiền > 0 !",
                      ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = txtSo_tien
        End If

        If ctrlFocus IsNot Nothing Then
            Beep()
            ThongBao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical,
                     "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            ctrlFocus.Focus()
            Exit Function
        End If
        CheckInputData = True
    End Function

    Private Sub Fill_Data()
        Try
            Dim dtv As New DataView
            ' The grid view's source is read as a DataView, and any exception in this method is
            ' swallowed silently.
            dtv = grvLoaiThuChiChiTiet.DataSource
            ' On an empty list the previous mID_thu_chi and mIdx are kept unchanged.
            If dtv.Count = 0 Then Exit Sub
            ' The focused row handle is used directly as the position in the DataView.
            mIdx = grvLoaiThuChiChiTiet.FocusedRowHandle
            mID_thu_chi = dtv.Item(mIdx)("ID_thu_chi")
            ' The combo is refilled from every row on each call, then set to the focused row's ID.
            FillCombo(cmbID_thu_chi, dtv.ToTable(), "ID_thu_chi", "Ten_thu_chi")
            cmbID_thu_chi.SelectedValue = mID_thu_chi
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Enabled_Control(ByVal gEnabled As Boolean)
        txtSo_tien.Enabled = gEnabled
    End Sub

    ''' <summary>
    ''' True gives browse mode (Add, Edit and Delete shown); False gives edit mode (only Save and
    ''' Cancel shown).
    ''' </summary>
    Private Sub Visible_Button(ByVal gEnabled As Boolean)
        cmdAdd.Visible = gEnabled
        cmdEdit.Visible = gEnabled
        cmdDelete.Visible = gEnabled
        cmdCancel.Visible = Not gEnabled
        cmdSave.Visible = Not gEnabled
    End Sub

    Private Sub Clear_Control()
        txtSo_tien.Text = ""
    End Sub

    Private Sub grdViewLoaiThuChi_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grvLoaiThuChiChiTiet.FocusedRowChanged
        Try
            ' Focus changes are ignored until Load finishes. After that, each one recaptures the
            ' ID and row handle.
            If Not Loader Then Exit Sub
            Fill_Data()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

End Class
