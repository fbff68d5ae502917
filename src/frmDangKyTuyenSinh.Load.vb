' Handles loading and data capture for the enrolment registration form. On Load, every lookup
' combo box is filled first; then either an existing record is loaded when mID_sv is positive, or
' defaults are set for a new entry. The job-title autocomplete list is built last. Loader is set
' to True only at the end of Load, so the province handler ignores selection changes raised during
' setup. getData copies the controls into a HoSo object, and ResetTextBox clears the personal and
' contact inputs.
Imports ESS.Objects
Imports ESS.Bussines
Imports DevExpress.XtraReports.UI
Imports ESSConnect
Partial Public Class frmDangKyTuyenSinh
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Merges the distinct Chuc_vu values from both tables into one list, adding values from the
    ''' second table only when the same text is not already present. If either query fails, the
    ''' assignment is skipped and the control keeps its previous source.
    ''' </summary>
    Public Sub loadAutoCompleteChucVu()
        Try
            Dim s As New AutoCompleteStringCollection()
            Dim sText As String = "Select DISTINCT Chuc_vu From stu_hososinhvien"
            Dim dt As DataTable = Connect.SelectTable(sText)
            For Each dr As DataRow In dt.Rows
                s.Add(dr("Chuc_vu").ToString())
            Next
            Dim t = Connect.SelectTable("Select DISTINCT Chuc_vu From stu_hososinhvientemp")

            For Each dr As DataRow In t.Rows
                If (s.Contains(dr("Chuc_vu").ToString()) = False) Then
                    s.Add(dr("Chuc_vu").ToString())
                End If


            Next

            Chuc_vu.AutoCompleteCustomSource = s
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Despite its name, this calls Show, so the form opens non-modally and the call returns at
    ''' once. mID_sv must be set before Show, because the Load handler reads it to choose between
    ''' edit and new mode.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal ID_sv As Integer, ByVal TrangThai As Boolean)
        Try
            mID_sv = ID_sv
            mTrangThai = TrangThai
            Me.SimpleButton1.Enabled = mTrangThai

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

        Me.Show()
    End Sub

    ''' <summary>
    ''' Lowercases the whole text, splits it on single spaces and drops the empty pieces, so runs of
    ''' spaces collapse. For example, "  nguyEN  van a" splits into "", "", "nguyen", "", "van", "a"
    ''' and is rejoined as "Nguyen Van A".
    ''' </summary>
    Public Function autoUpperChar(ByVal s As String) As String
        If s.Length < 0 Then
            Return ""
        Else
            s = s.ToLower()
            Dim items As String() = s.Split(New [Char]() {" "c})
            Dim result As New List(Of String)
            For Each item As String In items
                If item.Length > 0 Then
                    Dim itemChar As Char() = item.ToCharArray()
                    ' The first character is upper-cased through a string, and CChar keeps the
                    ' first character of the result.
                    itemChar(0) = CChar(itemChar(0).ToString().ToUpper())
                    Dim value As New String(itemChar)
                    result.Add(value)
                End If

            Next


            Return String.Join(" ", result.ToArray())
        End If


    End Function
    Private Sub frmDangKyTuyenSinh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Fill_ComBo()
        ' A positive mID_sv loads that record for editing. Zero or less starts a new registration
        ' with defaults.
        If mID_sv > 0 Then
            Fill_Data()
            txtMa_ho_so.Enabled = False
        Else
            txtMa_ho_so.Enabled = False
            Add_Nam_Tiep_Nhan_HS(cmbNam)
            ' Selects the third source entry as the default for new records.
            cmdNguon_du_lieu.SelectedIndex = 2

            optNam.Checked = True

            dtpNgay_dang_ky.Value = Date.Now.Date
            txtNguoi_tiep_nhan.Text = gobjNguoiDung.UserName
            ' Loader is still False here, so the province handler has not narrowed the district
            ' list. This step filters districts by the selected province directly, doubling any
            ' quotes in the value.
            Dim dt As DataTable = Connect.SelectTable("SELECT ID_huyen,Ten_huyen FROM STU_HUYEN WHERE ID_tinh='" & Convert.ToString(cmbID_tinh.SelectedValue).Replace("'", "''") & "'")
            cmbID_huyen.DataSource = dt
            cmbID_huyen.DisplayMember = "Ten_huyen"
            cmbID_huyen.ValueMember = "ID_huyen"
        End If
        loadAutoCompleteChucVu()
        ' Setting this only after all fills keeps cmbID_tinh_SelectedIndexChanged from reloading
        ' districts while the form is being populated.
        Loader = True
    End Sub
    Private Sub Fill_ComBo()
        FillCombo(cmbID_tinh, "SELECT ID_tinh,Ten_tinh FROM STU_Tinh")
        FillCombo(cmbID_Noi_sinh, "SELECT ID_tinh,Ten_tinh FROM STU_Tinh")
        ' Fills every district at first. New records narrow this list during Load, and later
        ' province changes narrow it through the handler.
        FillCombo(cmbID_huyen, "SELECT ID_huyen,Ten_huyen FROM STU_Huyen")
        FillCombo(cbId_he, "SELECT ID_he,Ten_he FROM STU_he")
        FillCombo(cmbID_khoa, "SELECT ID_khoa,Ten_khoa FROM STU_Khoa")
        FillCombo(cmbID_nganh, "SELECT ID_nganh_tn,Ten_nganh FROM STU_Nganh_TN")
        FillCombo(cbxLoaiBang, "Select ID_loai_bang,Loai_bang from stu_LoaiBang")
        FillCombo(cbxKhuVucDT, "SELECT ID_kv,Ten_kv FROM STU_khuvuc")
        FillCombo(cbxTrinhDoTN, "Select ID_trinh_do,Trinh_do from stu_TrinhDoTotNghiep")
        FillCombo(cbxNganhTN, "Select ID_nganh_tn,Ten_nganh FROM STU_Nganh_TN")
        FillCombo(cmbDanToc, "Select ID_dan_toc,Dan_toc FROM STU_DanToc order by Ma_dan_toc")
        FillCombo(cbxTruongTN, "Select ID_truong, Ten_truong FROM STU_TruongDH ORDER BY Ten_truong")
        FillCombo(cmbQuocTich, "Select ID_quoc_tich,Quoc_tich FROM STU_QuocTich")
        ' Makes the school box editable and suggests matches from its own loaded items.
        Me.cbxTruongTN.DropDownStyle = ComboBoxStyle.DropDown
        Me.cbxTruongTN.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cbxTruongTN.AutoCompleteSource = AutoCompleteSource.ListItems

        FillCombo(cbxDoiTuongCS, "Select ID_dt, Ten_dt FROM STU_DoiTuong ORDER BY Ten_dt")
        FillCombo(Me.cbxHeTN, "Select ID_he_tn , Ten_he FROM STU_he_TN")
        mdtNganh = Connect.SelectTable("Select * FROM STU_Nganh")

    End Sub
    Private Sub cmbID_tinh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_tinh.SelectedIndexChanged
        If (Not Loader) Then Exit Sub
        If cmbID_tinh.Text.Trim <> "" Then
            FillCombo(cmbID_huyen, "SELECT ID_huyen,Ten_huyen FROM STU_HUYEN WHERE ID_tinh='" & Convert.ToString(cmbID_tinh.SelectedValue).Replace("'", "''") & "'")
        End If
    End Sub
    ''' <summary>
    ''' Copies control values into HS. Date of issue, enrolment year and gender are set only when
    ''' their controls give a value, so otherwise HS keeps whatever it already held.
    ''' </summary>
    Private Sub getData(ByVal HS As ESS.Objects.HoSo)
        HS.Ma_ho_so = txtMa_ho_so.Text

        HS.Ho_ten = txtHo_ten.Text
        ' When the birth date is checked, Nam_sinh is taken from its year and the text box is
        ' ignored. Otherwise only the typed year is stored.
        If dtmNgay_sinh.Checked Then
            HS.Ngay_sinh = dtmNgay_sinh.Value
            HS.Nam_sinh = dtmNgay_sinh.Value.Year
        Else
            HS.Nam_sinh = txtNam_sinh.Text
        End If

        If optNam.Checked Then
            HS.ID_gioi_tinh = 0
        ElseIf optNu.Checked Then
            HS.ID_gioi_tinh = 1
        End If

        HS.ID_quoc_tich = cmbQuocTich.SelectedValue
        HS.ID_dan_toc = cmbDanToc.SelectedValue
        HS.ID_tinh_ns = cmbID_Noi_sinh.SelectedValue
        HS.ID_tinh_tt = cmbID_tinh.SelectedValue
        HS.ID_huyen_tt = cmbID_huyen.SelectedValue

        HS.Xa_phuong_tt = txtPhuong.Text
        HS.Thon_xom = txtThon_xom.Text
        HS.So_nha = txtSo_nha.Text

        HS.Dia_chi_tt = txtDia_chi_tt.Text
        HS.CMND = txtCMND.Text
        HS.Noi_cap = txtNoiCap.Text
        If dtmNgay_cap.Checked Then
            HS.Ngay_cap = dtmNgay_cap.Value
        End If

        HS.Dienthoai_canhan = txtDienThoaiCaNhan.Text
        HS.Email = txtEmail.Text
        HS.Ho_ten_cha = txtHo_ten_cha.Text
        HS.Dia_chi_bao_tin = txtDia_chi_bao_tin.Text
        HS.Dienthoai_canhan_cha = txtDienthoai_canhan_cha.Text
        HS.Dien_thoai_NR = txtDien_thoai_NR.Text


        HS.ID_he = cbId_he.SelectedValue

        HS.Khoa = cmbID_khoa.SelectedValue
        HS.Nganh_tuyen_sinh = cmbID_nganh.SelectedValue
        ' Sums the Diem values already on HS, because this method does not set them.
        HS.Tong_diem = HS.Diem1 + HS.Diem2 + HS.Diem3

        If cmbNam.Text <> "" Then
            HS.Nam_nhap_hoc = cmbNam.Text
        End If
        ' Stores the position of the selected source entry, not its text.
        HS.Nguon_du_lieu = cmdNguon_du_lieu.SelectedIndex
        HS.UserName_tiep_nhan = txtNguoi_tiep_nhan.Text
        HS.UserID_tiep_nhan = gobjNguoiDung.UserID
        HS.Ngay_dang_ky = CDate(dtpNgay_dang_ky.Text)
        HS.Ghi_chu = txtGhiChu.Text


        HS.Da_nhap_truong = False
        HS.Dang_ky_hoc = False

        HS.SoBang = txtSoHieuBang.Text.Trim()
        HS.NganhTN = cbxNganhTN.SelectedValue
        HS.TruongTn = cbxTruongTN.SelectedValue
        HS.KhuVucDT = cbxKhuVucDT.SelectedValue

        HS.LoaiBang = cbxLoaiBang.SelectedValue

        HS.TrinhDoTN = cbxTrinhDoTN.SelectedValue

        HS.ID_doi_tuong_TS = cbxDoiTuongCS.SelectedValue
        HS.TotNghiepNN = ckNuocNgoai.Checked
        HS.ID_he_Tn = cbxHeTN.SelectedValue

        ' The checked session labels are joined with no separator, in the order day, evening,
        ' weekend.
        HS.Buoi_hoc = ""
        If (ckxBanNgay.Checked = True) Then

            HS.Buoi_hoc += ckxBanNgay.Text

        End If
        If (ckxBuoiToi.Checked = True) Then

            HS.Buoi_hoc += ckxBuoiToi.Text

        End If

        If (ckxCuoiTuan.Checked = True) Then

            HS.Buoi_hoc += ckxCuoiTuan.Text


        End If

        HS.Chuc_vu = Chuc_vu.Text.Trim()
        HS.Hinh_thuc_nop_tien = cmbHinhThucNopTien.Text
        ' An empty or non-numeric amount raises a parse exception to the caller after all other
        ' fields have already been assigned.
        Try
            HS.So_tien = Integer.Parse(txtSoTien.Text.Trim())
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Clears the personal, address and contact fields and deselects the program, faculty and major
    ''' boxes. The record code, birth date, gender, province and district selections and
    ''' registration details are left as they are.
    ''' </summary>
    Private Sub ResetTextBox()

        txtHo_ten.Text = ""
        txtNam_sinh.Text = ""
        txtPhuong.Text = ""
        txtThon_xom.Text = ""
        txtSo_nha.Text = ""
        txtDia_chi_tt.Text = ""
        txtCMND.Text = ""
        txtNoiCap.Text = ""
        dtmNgay_cap.Checked = False
        txtDienThoaiCaNhan.Text = ""
        txtEmail.Text = ""
        txtHo_ten_cha.Text = ""
        txtDia_chi_bao_tin.Text = ""
        txtDienthoai_canhan_cha.Text = ""
        txtDien_thoai_NR.Text = ""
        cbId_he.SelectedIndex = -1
        cmbID_khoa.SelectedIndex = -1
        cmbID_nganh.SelectedIndex = -1

        txtGhiChu.Text = ""

    End Sub

End Class
