' Registers and edits admission applicant records on a form. When mID_sv is positive, Fill_Data
' loads that record into the controls and cmdSave_Click updates it; otherwise the save inserts a
' new record, clears the form and generates the next record code. checkValidate gates both save
' paths. sinh_ma builds record codes from the selected year and major, and it reruns whenever
' either selection changes. Several Enter handlers overwrite address, name and phone boxes with
' values built from other fields, and the Loader flag gates code generation and the reload of
' districts when the province changes.
Imports ESS.Objects
Imports ESS.Bussines
Imports ESSConnect

Partial Public Class frmDangKyTuyenSinh
    Inherits System.Windows.Forms.Form

#Region "Chức năng kiểm tra dữ liệu đầu vào"
    ''' <summary>
    ''' Runs every check rather than stopping at the first failure, so several controls can be
    ''' flagged in one pass. Each failure sets kq to False and moves focus, so the last failing
    ''' control ends up focused. The method returns True only if no check failed.
    ''' </summary>
    Private Function checkValidate() As Boolean
        Dim kq As Boolean = True
        ErrorProvider1.Dispose()
        ' Requires at least 5 characters: "Minh" (4) fails and "Lan Anh" (7) passes.
        If txtHo_ten.Text.Length < 5 Then
            ErrorProvider1.SetError(txtHo_ten, "Bạn phải nhập họ tên")
            txtHo_ten.Focus()
            kq = False
        End If
        ' The year of birth is required, and must be numeric, only when the birth date picker is
        ' unchecked; this matches dtmNgay_sinh_ValueChanged, which makes the year box editable
        ' only in that state.
        If dtmNgay_sinh.Checked = False Then
            If txtNam_sinh.Text.Trim = "" Then
                ErrorProvider1.SetError(txtNam_sinh, "Bạn phải nhập Năm sinh")
                txtNam_sinh.Focus()
                kq = False
            ElseIf Not IsNumeric(txtNam_sinh.Text.Trim) Then
                ErrorProvider1.SetError(txtNam_sinh, "Giá trị nhập vào phải là số !")
                txtNam_sinh.Focus()
                kq = False
            End If
        End If
        If txtMa_ho_so.Text.Length < 1 Then
            ErrorProvider1.SetError(txtMa_ho_so, "Bạn phải nhập mã hồ sơ")
            txtMa_ho_so.Focus()
            kq = False
        End If
        ' The duplicate check runs only for new records, when mID_sv is not positive. A False
        ' result from checkMaHoSo for this code and the year in cmbNam is reported as a code that
        ' already exists.
        If Not mID_sv > 0 Then
            If Not TS_BLL.checkMaHoSo(txtMa_ho_so.Text, cmbNam.Text) Then
                ErrorProvider1.SetError(txtMa_ho_so, "Mã hồ sơ đã tồn tại")
                txtMa_ho_so.Focus()
                kq = False
            End If
        End If
        If txtNguoi_tiep_nhan.Text.Length < 5 Then
            ErrorProvider1.SetError(txtNguoi_tiep_nhan, "Bạn phải nhập người tiếp nhận")
            txtNguoi_tiep_nhan.Focus()
            kq = False
        End If
        If cmbID_nganh.SelectedIndex < 0 Then
            ErrorProvider1.SetError(cmbID_nganh, "Bạn phải chọn Nghề đăng ký !")
            cmbID_nganh.Focus()
            kq = False
        End If
        If cmbID_khoa.SelectedIndex < 0 Then
            ErrorProvider1.SetError(cmbID_khoa, "Bạn phải chọn Tên khoa !")
            cmbID_khoa.Focus()
            kq = False
        End If
        If cbId_he.SelectedIndex < 0 Then
            ErrorProvider1.SetError(cbId_he, "Bạn phải chọn Tên hệ !")
            cbId_he.Focus()
            kq = False
        End If
        ' The ID number is optional and is tested as numeric only when something was typed.
        If txtCMND.Text.Length > 0 Then
            If Not IsNumeric(txtCMND.Text) Then
                ErrorProvider1.SetError(txtCMND, "Số chứng minh không hợp lệ")
                txtCMND.Focus()
                kq = False
            End If
        End If
        If Not txtHo_ten_cha.Text.Length > 0 Then
            ErrorProvider1.SetError(txtHo_ten_cha, "Bạn phải nhập Tên người người nhận giấy báo !")
            txtHo_ten_cha.Focus()
            kq = False
        End If

        ' The length must be greater than 6: an address of exactly 6 characters fails and one of 7
        ' passes.
        If Not txtDia_chi_bao_tin.Text.Length > 6 Then
            ErrorProvider1.SetError(txtDia_chi_bao_tin, "Mục này không được ít hơn 6 kí tự")
            txtDia_chi_bao_tin.Focus()
            kq = False
        End If

        ' Graduation errors are shown in a message box instead of through the error provider, so
        ' two boxes can appear in a row when both conditions hold.
        If cbxTruongTN.SelectedValue = Nothing Then
            MessageBox.Show("Kiểm tra lại những thông tin tốt nghiệp")
            kq = False
        End If
        ' Or evaluates every operand, so all five graduation combos are compared; any negative
        ' selected value fails the check.
        If cbxTrinhDoTN.SelectedValue < 0 Or cbxTruongTN.SelectedValue < 0 Or cbxHeTN.SelectedValue < 0 Or cbxLoaiBang.SelectedValue < 0 Or cbxNganhTN.SelectedValue < 0 Then
            MessageBox.Show("Kiểm tra lại những thông tin tốt nghiệp")
            kq = False
        End If

        If Me.cmbHinhThucNopTien.Text = "" Then
            ErrorProvider1.SetError(cmbHinhThucNopTien, "Bạn chưa chọn hình thức nộp tiền")
            kq = False
        End If

        ' The amount must parse as an Integer after trimming, so "1.5", "1,000" or a value beyond
        ' the Integer range is rejected.
        If Me.txtSoTien.Text.Trim() = "" Then
            ErrorProvider1.SetError(txtSoTien, "Bạn chưa nhập số tiền")
            kq = False
        ElseIf Not Integer.TryParse(Me.txtSoTien.Text.Trim(), Nothing) Then
            ErrorProvider1.SetError(txtSoTien, "Giá trị nhập vào phải là số !")
            kq = False
        End If

        Return kq
    End Function
#End Region

#Region "Điền dữ liệu vào các trường của form"
    ''' <summary>
    ''' Copies the first row returned for mID_sv into the controls. Most optional columns are
    ''' assigned only when their text is non-empty, because DBNull.ToString gives "" and a null
    ''' would fail conversion to a date or a selected value.
    ''' </summary>
    Private Sub Fill_Data()
        'Điền năm đăng ký
        Add_Nam(cmbNam)

        'Điền thông tin hồ sơ

        Dim bll As New TUYENSINH_BLL
        Dim tbl As DataTable = bll.Load_HoSo_SinhVien(mID_sv)

        ' With no matching row, the method returns here and leaves every control except the year
        ' list as it was.
        If tbl.Rows.Count = 0 Then Return
        txtMa_ho_so.Text = tbl.Rows(0)("Ma_ho_so").ToString()
        txtHo_ten.Text = tbl.Rows(0)("Ho_ten").ToString()
        ' A blank birth date leaves the picker at its current value.
        If tbl.Rows(0)("Ngay_sinh").ToString.Trim <> "" Then
            dtmNgay_sinh.Value = tbl.Rows(0)("Ngay_sinh")
        End If
        txtNam_sinh.Text = tbl.Rows(0)("Nam_sinh").ToString()
        'Giới tính
        If tbl.Rows(0)("ID_gioi_tinh") = 0 Then
            optNam.Checked = True
            optNu.Checked = False
        ElseIf tbl.Rows(0)("ID_gioi_tinh") = 1 Then
            optNam.Checked = False
            optNu.Checked = True
        End If
        If tbl.Rows(0)("ID_tinh_ns").ToString.Trim <> "" Then
            cmbID_Noi_sinh.SelectedValue = tbl.Rows(0)("ID_tinh_ns")
        End If
        If tbl.Rows(0)("ID_tinh_tt").ToString.Trim <> "" Then
            cmbID_tinh.SelectedValue = tbl.Rows(0)("ID_tinh_tt")
        End If
        If tbl.Rows(0)("ID_huyen_tt").ToString.Trim <> "" Then
            cmbID_huyen.SelectedValue = tbl.Rows(0)("ID_huyen_tt")
        End If
        If tbl.Rows(0)("Xa_phuong_tt").ToString.Trim <> "" Then
            txtPhuong.Text = tbl.Rows(0)("Xa_phuong_tt").ToString.Trim
        End If
        If tbl.Rows(0)("Thon_xom").ToString.Trim <> "" Then
            txtThon_xom.Text = tbl.Rows(0)("Thon_xom").ToString.Trim
        End If
        If tbl.Rows(0)("So_nha").ToString.Trim <> "" Then
            txtSo_nha.Text = tbl.Rows(0)("So_nha").ToString.Trim
        End If
        If tbl.Rows(0)("Dia_chi_tt").ToString.Trim <> "" Then
            txtDia_chi_tt.Text = tbl.Rows(0)("Dia_chi_tt").ToString.Trim
        End If

        'CMND
        txtCMND.Text = tbl.Rows(0)("CMND").ToString()
        'Nơi cấp
        txtNoiCap.Text = tbl.Rows(0)("Noi_Cap").ToString()
        'Ngay cấp
        If tbl.Rows(0)("Ngay_cap").ToString.Trim <> "" Then
            dtmNgay_cap.Value = tbl.Rows(0)("Ngay_cap")
        End If
        'Điện thoại
        '    Điện thoại cá nhân
        txtDienThoaiCaNhan.Text = tbl.Rows(0)("Dienthoai_canhan").ToString()
        'Email
        txtEmail.Text = tbl.Rows(0)("Email").ToString()
        'Họ tên cha

        txtHo_ten_cha.Text = tbl.Rows(0)("Ho_ten_cha").ToString()
        txtDia_chi_bao_tin.Text = tbl.Rows(0)("Dia_chi_bao_tin").ToString()
        'Điện thoại cá nhân cha - Dienthoai_canhan_cha
        txtDienthoai_canhan_cha.Text = tbl.Rows(0)("Dienthoai_canhan_cha").ToString()

        'Điện thoại cơ quan  - Dien_thoai_NR
        txtDien_thoai_NR.Text = tbl.Rows(0)("Dien_thoai_NR").ToString()

        ' Id_he is assigned without the empty check the neighbouring columns get.
        cbId_he.SelectedValue = tbl.Rows(0)("Id_he")

        'Nghề dự thi - Combobox cmbID_nganh
        If tbl.Rows(0)("Nganh_tuyen_sinh").ToString <> "" Then
            cmbID_nganh.SelectedValue = tbl.Rows(0)("Nganh_tuyen_sinh")
        End If

        ' The year text is set after Add_Nam has filled cmbNam at the start of this method.
        cmbNam.Text = tbl.Rows(0)("Nam_nhap_hoc").ToString()

        'Nguồn dữ liệu
        cmdNguon_du_lieu.SelectedIndex = CInt(tbl.Rows(0)("Nguon_du_lieu").ToString)

        'Ngày đăng ký - dtpNgay_dang_ky
        dtpNgay_dang_ky.Text = tbl.Rows(0)("Ngay_dang_ky").ToString()
        'Ghi_chu - txtGhiChu
        txtGhiChu.Text = tbl.Rows(0)("Ghi_chu").ToString()
        'Người nhập - txtNguoi_tiep_nhan
        txtNguoi_tiep_nhan.Text = tbl.Rows(0)("UserName_tiep_nhan").ToString()

        ' txtMa_truong_TextChanged has an empty body, so this call currently changes nothing.
        txtMa_truong_TextChanged(Nothing, Nothing)

        'Thông tin mã đối tượng tuyển sinh
        Dim dr As DataRow = tbl.Rows(0)
        'So_bang - txtSoHieuBang
        If dr("So_bang").ToString <> "" Then
            txtSoHieuBang.Text = dr("So_bang").ToString
        End If
        ' ID_khu_vuc_tn - cbxKhuVucDT
        If dr("ID_khu_vuc_tn").ToString <> "" Then
            cbxKhuVucDT.SelectedValue = dr("ID_khu_vuc_tn")
        End If
        ' ID_loai_bang - cbxLoaiBang
        If dr("ID_loai_bang").ToString <> "" Then
            cbxLoaiBang.SelectedValue = dr("ID_loai_bang")
        End If
        ' ID_truong_tn - cbxTruongTN
        If dr("ID_truong_tn").ToString <> "" Then
            cbxTruongTN.SelectedValue = dr("ID_truong_tn")
        End If
        ' ID_nganh_tn - cbxNganhTN
        If dr("ID_nganh_tn").ToString <> "" Then
            cbxNganhTN.SelectedValue = dr("ID_nganh_tn")
        End If
        ' Trinh_do_TN - cbxTrinhDoTN
        If dr("Trinh_do_TN").ToString <> "" Then
            cbxTrinhDoTN.SelectedValue = dr("Trinh_do_TN")
        End If
        ' ID_doi_tuong_ts - cbxDoiTuongCS
        If dr("ID_doi_tuong_ts").ToString <> "" Then
            cbxDoiTuongCS.SelectedValue = dr("ID_doi_tuong_ts")
        End If
        ' ID_he_tn - cbxHeTN
        If dr("ID_he_tn").ToString <> "" Then
            cbxHeTN.SelectedValue = dr("ID_he_tn")
        End If
        ' Tot_nghiep_nn - ckNuocNgoai
        Try
            ' Any conversion failure here, such as a null value, is swallowed and the checkbox
            ' keeps its previous state.
            ckNuocNgoai.Checked = dr("Tot_nghiep_nn")
        Catch ex As Exception
        End Try

        ' Buoi_hoc - ckxBanNgay, ckxBuoiToi, ckxCuoiTuan
        If dr("Buoi_hoc").ToString <> "" Then
            ' Each session box is checked when the stored text contains that box's caption, so a
            ' string holding two captions checks both boxes.
            Dim buoi_hoc As String = dr("Buoi_hoc").ToString
            ckxBanNgay.Checked = IIf(buoi_hoc.Contains(ckxBanNgay.Text), True, False)
            ckxBuoiToi.Checked = IIf(buoi_hoc.Contains(ckxBuoiToi.Text), True, False)
            ckxCuoiTuan.Checked = IIf(buoi_hoc.Contains(ckxCuoiTuan.Text), True, False)
        Else
            ckxBanNgay.Checked = False
            ckxBuoiToi.Checked = False
            ckxCuoiTuan.Checked = False
        End If

        'Quốc tịch - cmbQuocTich
        If dr("ID_quoc_tich").ToString <> "" Then
            cmbQuocTich.SelectedValue = dr("ID_quoc_tich")
        End If

        'Dân tộc - cmbDanToc
        If dr("ID_dan_toc").ToString <> "" Then
            cmbDanToc.SelectedValue = dr("ID_dan_toc")
        End If

        'Chức vụ - Chuc_vu
        If dr("Chuc_vu").ToString <> "" Then
            Chuc_vu.Text = dr("Chuc_vu").ToString
        End If
        'Hình thức nộp tiền - cmbHinhThucNopTien
        If dr("Hinh_thuc_nop_tien").ToString <> "" Then
            Me.cmbHinhThucNopTien.Text = dr("Hinh_thuc_nop_tien").ToString
        End If
        'Số tiền - txtSoTien
        If dr("So_tien").ToString <> "" Then
            Me.txtSoTien.Text = dr("So_tien").ToString
        End If

        Try
            ' Khoa is set last, inside a Try block, so a failed assignment cannot stop the fields
            ' above from loading.
            cmbID_khoa.SelectedValue = tbl.Rows(0)("Khoa")
        Catch ex As Exception
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Chooses the update or insert path from mID_sv. Only the insert path clears the form and
    ''' calls sinh_ma for a new code. The update path keeps the data on screen for further edits.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim hoSo As New HoSo


        If mID_sv > 0 Then   ' sửa
            If checkValidate() Then
                getData(hoSo)
                TS_BLL.Update_HoSo(hoSo, mID_sv)
                Thongbao("Lưu hồ sơ thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Else    ' thêm mới
            If checkValidate() Then

                getData(hoSo)
                TS_BLL.Insert_HoSoTemp_TuyenSinh_TiepNhan(hoSo)
                Thongbao("Lưu hồ sơ thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                ResetTextBox()
                sinh_ma()
            End If
        End If

        ' Runs after both branches, including when validation failed.
        loadAutoCompleteChucVu()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Resets mID_sv before closing, so the form's edit-mode state does not carry over.
        mID_sv = -1
        Close()
    End Sub

    ''' <summary>
    ''' Reloads the district list for the chosen province. It skips the reload when Loader is False
    ''' or the province text is blank, and single quotes in the ID are doubled before being placed
    ''' in the query text.
    ''' </summary>
    Private Sub cmbID_tinh_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_tinh.SelectedIndexChanged
        If Not Loader Then Exit Sub
        If cmbID_tinh.Text.Trim = "" Then Exit Sub
        Dim ID_tinh As String = cmbID_tinh.SelectedValue
        Dim tbl_Hkhau As DataTable = Connect.SelectTable("SELECT ID_huyen,Ten_huyen FROM STU_HUYEN WHERE ID_tinh='" & Replace(ID_tinh, "'", "''") & "'")
        cmbID_huyen.DataSource = tbl_Hkhau
        cmbID_huyen.DisplayMember = "Ten_huyen"
        cmbID_huyen.ValueMember = "ID_huyen"
    End Sub

    ''' <summary>
    ''' Takes the last number from Generate_MaHS for the selected year and major, adds 1, or uses 1
    ''' when there is no row or the value is null, then pads to three digits and prefixes "00".
    ''' Example: Ma_HS 41 gives 42, then "042", then "00042". CInt(cmbNam.Text) throws on an empty
    ''' or non-numeric year; only the major handler catches that.
    ''' </summary>
    Private Sub sinh_ma()
        If Not Loader Then Exit Sub

        Dim bll As New TUYENSINH_BLL
        Dim tbl As DataTable = bll.Generate_MaHS(CInt(cmbNam.Text), CStr(cmbID_nganh.SelectedValue))
        Dim ma As Integer = 1
        Dim ma_truong As String = "00"
        If tbl.Rows.Count > 0 Then
            If IsDBNull(tbl.Rows(0)("Ma_HS")) Then
                ma = 1
            Else
                ma = CInt(tbl.Rows(0)("Ma_HS")) + 1
            End If
        End If

        Dim v As String = ma.ToString()
        ' The loop runs 3 minus the digit count times: 7 gives "007", while 1234 gets no padding
        ' and the code becomes "001234".
        For i As Integer = 0 To 3 - ma.ToString.Length - 1
            v = "0" + v
        Next
        txtMa_ho_so.Text = ma_truong + v

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        sinh_ma()
    End Sub

    ''' <summary>
    ''' Rebuilds the notice address every time the box gains focus, replacing manual edits. The
    ''' house number is used only when ward, hamlet and house are all present. With a ward and house
    ''' number but no hamlet, the third branch applies and the house number is dropped.
    ''' </summary>
    Private Sub txtDia_chi_bao_tin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDia_chi_bao_tin.Enter
        If txtPhuong.Text.Trim() <> "" And txtThon_xom.Text.Trim <> "" And txtSo_nha.Text.Trim <> "" Then
            txtDia_chi_bao_tin.Text = txtHo_ten_cha.Text + " - " + _
                                      txtSo_nha.Text + " - " + _
                                      txtThon_xom.Text + " - " + _
                                      txtPhuong.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text

        ElseIf txtPhuong.Text.Trim() <> "" And txtThon_xom.Text.Trim <> "" Then
            txtDia_chi_bao_tin.Text = txtHo_ten_cha.Text + " - " + _
                                      txtThon_xom.Text + " - " + _
                                      txtPhuong.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text

        ElseIf txtPhuong.Text.Trim() <> "" Then
            txtDia_chi_bao_tin.Text = txtHo_ten_cha.Text + " - " + _
                                      txtPhuong.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text
        Else
            txtDia_chi_bao_tin.Text = txtHo_ten_cha.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text
        End If


    End Sub

    ''' <summary>
    ''' Copies the applicant's name on every focus, so any earlier entry in this box is replaced
    ''' each time it is entered.
    ''' </summary>
    Private Sub txtHo_ten_cha_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHo_ten_cha.Enter
        txtHo_ten_cha.Text = txtHo_ten.Text
    End Sub

    ''' <summary>
    ''' Copies the applicant's personal phone on every focus, replacing what was typed before.
    ''' </summary>
    Private Sub txtDienthoai_canhan_cha_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDienthoai_canhan_cha.Enter
        txtDienthoai_canhan_cha.Text = txtDienThoaiCaNhan.Text
    End Sub

    ''' <summary>
    ''' Rewrites the name through autoUpperChar when focus leaves.
    ''' </summary>
    Private Sub txtHo_ten_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHo_ten.Leave
        txtHo_ten.Text = autoUpperChar(txtHo_ten.Text)
    End Sub

    Private Sub txtHo_ten_cha_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHo_ten_cha.Leave
        txtHo_ten_cha.Text = autoUpperChar(txtHo_ten_cha.Text)
    End Sub

    ''' <summary>
    ''' Keeps the year box read-only while a full birth date is chosen, so the typed year is needed
    ''' only when the picker is unchecked.
    ''' </summary>
    Private Sub dtmNgay_sinh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtmNgay_sinh.ValueChanged

        If dtmNgay_sinh.Checked = True Then
            txtNam_sinh.ReadOnly = True
        Else
            txtNam_sinh.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' The first branch needs a ward and a house number, while the hamlet stays optional. Its
    ''' separator is added only when the hamlet is non-empty, so house "12" with ward "P1" and no
    ''' hamlet gives "Số nhà 12 - P1 - district - province".
    ''' </summary>
    Private Sub txtDia_chi_tt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDia_chi_tt.Enter
        If txtPhuong.Text.Trim() <> "" And txtSo_nha.Text.Trim <> "" Then
            txtDia_chi_tt.Text = "Số nhà " + txtSo_nha.Text + " - " + txtThon_xom.Text
            If txtThon_xom.Text.Trim <> "" Then
                txtDia_chi_tt.Text += " - "
            End If
            txtDia_chi_tt.Text += txtPhuong.Text + " - " + _
                                    cmbID_huyen.Text + " - " + _
                                    cmbID_tinh.Text

        ElseIf txtPhuong.Text.Trim() <> "" And txtThon_xom.Text.Trim <> "" Then
            txtDia_chi_tt.Text = txtThon_xom.Text + " - " + _
                                      txtPhuong.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text

        ElseIf txtPhuong.Text.Trim() <> "" Then
            txtDia_chi_tt.Text = txtPhuong.Text + " - " + _
                                      cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text
        Else
            txtDia_chi_tt.Text = cmbID_huyen.Text + " - " + _
                                      cmbID_tinh.Text
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when Fill_Data calls it directly.
    ''' </summary>
    Private Sub txtMa_truong_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Regenerates the code whenever the year changes. Because sinh_ma exits while Loader is False,
    ''' changes made during loading produce no code.
    ''' </summary>
    Private Sub cmbNam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNam.SelectedIndexChanged
        sinh_ma()
    End Sub

    ''' <summary>
    ''' Exceptions from sinh_ma are swallowed here, so an empty or non-numeric year during a major
    ''' change leaves the current code unchanged.
    ''' </summary>
    Private Sub cmbID_nganh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbID_nganh.SelectedIndexChanged
        Try
            sinh_ma()
        Catch ex As Exception

        End Try
    End Sub
End Class
