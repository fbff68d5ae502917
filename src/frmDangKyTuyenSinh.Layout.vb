''' <summary>
''' The layout of the registration form, whose designer code is lost: the 108 declared controls
''' in four groups (personal data and address, who receives the admission notice, the
''' registration, the applicant's graduation), each field with its label, and the buttons.
''' </summary>
Partial Public Class frmDangKyTuyenSinh
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing the container also disposes the image list, image collection and error
        ' provider that were created with it.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        ImageList = New ImageList(components)
        ImgMain = New DevExpress.Utils.ImageCollection(components)
        ErrorProvider1 = New ErrorProvider(components) With {.ContainerControl = Me}
        GroupControl1 = New DevExpress.XtraEditors.GroupControl With {.Text = "THÔNG TIN CÁ NHÂN", .Location = New Point(8, 8), .Size = New Size(560, 560)}
        GroupControl3 = New DevExpress.XtraEditors.GroupControl With {.Text = "NGƯỜI NHẬN GIẤY BÁO", .Location = New Point(8, 572), .Size = New Size(560, 120)}
        GroupControl2 = New DevExpress.XtraEditors.GroupControl With {.Text = "THÔNG TIN ĐĂNG KÝ", .Location = New Point(576, 8), .Size = New Size(420, 385)}
        GroupControl5 = New DevExpress.XtraEditors.GroupControl With {.Text = "THÔNG TIN TỐT NGHIỆP", .Location = New Point(576, 397), .Size = New Size(420, 320)}
        For Each g As Control In {GroupControl1, GroupControl3, GroupControl2, GroupControl5}
            Controls.Add(g)
        Next

        txtMa_ho_so = New TextBox : txtHo_ten = New TextBox : txtNam_sinh = New TextBox : txtCMND = New TextBox
        txtNoiCap = New TextBox : txtDienThoaiCaNhan = New TextBox : txtEmail = New TextBox : Chuc_vu = New TextBox
        txtPhuong = New TextBox : txtThon_xom = New TextBox : txtSo_nha = New TextBox : txtDia_chi_tt = New TextBox
        txtHo_ten_cha = New TextBox : txtDia_chi_bao_tin = New TextBox : txtDienthoai_canhan_cha = New TextBox
        txtDien_thoai_NR = New TextBox : txtNguoi_tiep_nhan = New TextBox : txtSoTien = New TextBox : txtGhiChu = New TextBox
        txtSoHieuBang = New TextBox
        cmbID_Noi_sinh = New ComboBox : cmbDanToc = New ComboBox : cmbQuocTich = New ComboBox : cmbID_tinh = New ComboBox
        cmbID_huyen = New ComboBox : cmbNam = New ComboBox : cbId_he = New ComboBox : cmbID_khoa = New ComboBox
        cmbID_nganh = New ComboBox : cmdNguon_du_lieu = New ComboBox : cmbHinhThucNopTien = New ComboBox
        cbxTrinhDoTN = New ComboBox : cbxHeTN = New ComboBox : cbxTruongTN = New ComboBox : cbxNganhTN = New ComboBox
        cbxLoaiBang = New ComboBox : cbxKhuVucDT = New ComboBox : cbxDoiTuongCS = New ComboBox
        dtmNgay_sinh = New DateTimePicker With {.ShowCheckBox = True, .Format = DateTimePickerFormat.Short}
        dtmNgay_cap = New DateTimePicker With {.ShowCheckBox = True, .Checked = False, .Format = DateTimePickerFormat.Short}
        dtpNgay_dang_ky = New NgayPicker With {.Format = DateTimePickerFormat.Short}
        optNam = New RadioButton With {.Text = "Nam", .AutoSize = True}
        optNu = New RadioButton With {.Text = "Nữ", .AutoSize = True}
        ckxBanNgay = New CheckBox With {.Text = "Ban ngày", .AutoSize = True}
        ckxBuoiToi = New CheckBox With {.Text = "Buổi tối", .AutoSize = True}
        ckxCuoiTuan = New CheckBox With {.Text = "Cuối tuần", .AutoSize = True}
        ckNuocNgoai = New CheckBox With {.Text = "Tốt nghiệp ở nước ngoài", .AutoSize = True}
        SimpleButton1 = New DevExpress.XtraEditors.SimpleButton With {.Text = "Sinh mã", .Size = New Size(70, 23)}
        ' No code uses SimpleButton2: it is kept, hidden.
        SimpleButton2 = New DevExpress.XtraEditors.SimpleButton With {.Text = "...", .Size = New Size(30, 23), .Visible = False}
        cmdSave = New DevExpress.XtraEditors.SimpleButton With {.Text = "Lưu", .Location = New Point(800, 725), .Size = New Size(90, 28)}
        cmdExit = New DevExpress.XtraEditors.SimpleButton With {.Text = "Thoát", .Location = New Point(900, 725), .Size = New Size(90, 28)}
        Controls.Add(cmdSave)
        Controls.Add(cmdExit)
        cmdNguon_du_lieu.Items.AddRange(New Object() {"Nhập từ tệp", "Đăng ký trực tuyến", "Tiếp nhận trực tiếp"})
        cmbHinhThucNopTien.Items.AddRange(New Object() {"Tiền mặt", "Chuyển khoản"})
        For Each c As ComboBox In {cmbID_Noi_sinh, cmbDanToc, cmbQuocTich, cmbID_tinh, cmbID_huyen, cmbNam, cbId_he, cmbID_khoa, cmbID_nganh,
                                   cmdNguon_du_lieu, cmbHinhThucNopTien, cbxTrinhDoTN, cbxHeTN, cbxNganhTN, cbxLoaiBang, cbxKhuVucDT, cbxDoiTuongCS}
            c.DropDownStyle = ComboBoxStyle.DropDownList
        Next

        lblMa_sv = New Label : lblHo_ten = New Label : lblNgay_sinh = New Label : Label38 = New Label : lblGioi_tinh = New Label
        lblNoi_sinh = New Label : Label23 = New Label : Label33 = New Label : Label14 = New Label : Label171 = New Label
        Label170 = New Label : Label6 = New Label : Label165 = New Label : Label21 = New Label : lblTinh = New Label
        lblHuyen = New Label : lblXa_phuong = New Label : Label13 = New Label : Label15 = New Label : lblDia_chi = New Label
        Label3 = New Label : Label4 = New Label : Label30 = New Label : Label5 = New Label
        Label1 = New Label : Label2 = New Label : Label9 = New Label : Label16 = New Label : Label29 = New Label : Label31 = New Label
        Label32 = New Label : Label35 = New Label : Label24 = New Label : Label34 = New Label : Label36 = New Label
        Label8 = New Label : Label7 = New Label : Label10 = New Label : Label19 = New Label : Label12 = New Label : Label18 = New Label
        Label17 = New Label : Label20 = New Label
        Label22 = New Label : Label11 = New Label : Label25 = New Label : Label26 = New Label : Label27 = New Label : Label28 = New Label
        Label37 = New Label

        Dong(GroupControl1, lblMa_sv, "Mã hồ sơ", 0, 0, txtMa_ho_so, 150)
        Dat(GroupControl1, SimpleButton1, 285, 0)
        Dong(GroupControl1, lblHo_ten, "Họ và tên", 0, 1, txtHo_ten, 300)
        Dong(GroupControl1, lblNgay_sinh, "Ngày sinh", 0, 2, dtmNgay_sinh, 130)
        Dong(GroupControl1, Label38, "Năm sinh", 270, 2, txtNam_sinh, 60)
        Dong(GroupControl1, lblGioi_tinh, "Giới tính", 0, 3, optNam, 60)
        Dat(GroupControl1, optNu, 200, 3)
        Dong(GroupControl1, lblNoi_sinh, "Nơi sinh", 0, 4, cmbID_Noi_sinh, 300)
        Dong(GroupControl1, Label23, "Dân tộc", 0, 5, cmbDanToc, 130)
        Dong(GroupControl1, Label33, "Quốc tịch", 270, 5, cmbQuocTich, 150)
        Dong(GroupControl1, Label14, "Số CMND", 0, 6, txtCMND, 130)
        Dong(GroupControl1, Label171, "Ngày cấp", 270, 6, dtmNgay_cap, 150)
        Dong(GroupControl1, Label170, "Nơi cấp", 0, 7, txtNoiCap, 300)
        Dong(GroupControl1, Label6, "ĐT cá nhân", 0, 8, txtDienThoaiCaNhan, 130)
        Dong(GroupControl1, Label165, "Email", 270, 8, txtEmail, 150)
        Dong(GroupControl1, Label21, "Chức vụ", 0, 9, Chuc_vu, 300)
        Dong(GroupControl1, lblTinh, "Tỉnh/TP (HKTT)", 0, 10, cmbID_tinh, 300)
        Dong(GroupControl1, lblHuyen, "Quận/Huyện", 0, 11, cmbID_huyen, 300)
        Dong(GroupControl1, lblXa_phuong, "Xã/Phường", 0, 12, txtPhuong, 300)
        Dong(GroupControl1, Label13, "Thôn/Xóm", 0, 13, txtThon_xom, 300)
        Dong(GroupControl1, Label15, "Số nhà", 0, 14, txtSo_nha, 130)
        Dong(GroupControl1, lblDia_chi, "Địa chỉ thường trú", 0, 15, txtDia_chi_tt, 420)

        Dong(GroupControl3, Label3, "Người nhận", 0, 0, txtHo_ten_cha, 300)
        Dong(GroupControl3, Label4, "Địa chỉ báo tin", 0, 1, txtDia_chi_bao_tin, 420)
        Dong(GroupControl3, Label30, "ĐT người nhận", 0, 2, txtDienthoai_canhan_cha, 130)
        Dong(GroupControl3, Label5, "ĐT nhà riêng", 270, 2, txtDien_thoai_NR, 150)

        Dong(GroupControl2, Label1, "Năm tuyển sinh", 0, 0, cmbNam, 100)
        Dong(GroupControl2, Label2, "Hệ đào tạo", 0, 1, cbId_he, 260)
        Dong(GroupControl2, Label9, "Khoa", 0, 2, cmbID_khoa, 260)
        Dong(GroupControl2, Label16, "Nghề đăng ký", 0, 3, cmbID_nganh, 260)
        Dong(GroupControl2, Label29, "Nguồn dữ liệu", 0, 4, cmdNguon_du_lieu, 260)
        Dong(GroupControl2, Label31, "Ngày đăng ký", 0, 5, dtpNgay_dang_ky, 130)
        Dong(GroupControl2, Label32, "Người tiếp nhận", 0, 6, txtNguoi_tiep_nhan, 260)
        Dong(GroupControl2, Label35, "Buổi học", 0, 7, ckxBanNgay, 80)
        Dat(GroupControl2, ckxBuoiToi, 200, 7)
        Dat(GroupControl2, ckxCuoiTuan, 290, 7)
        Dong(GroupControl2, Label24, "Hình thức nộp tiền", 0, 8, cmbHinhThucNopTien, 260)
        Dong(GroupControl2, Label34, "Số tiền", 0, 9, txtSoTien, 130)
        Dong(GroupControl2, Label36, "Ghi chú", 0, 10, txtGhiChu, 260)

        Dong(GroupControl5, Label8, "Trình độ TN", 0, 0, cbxTrinhDoTN, 260)
        Dong(GroupControl5, Label7, "Hệ TN", 0, 1, cbxHeTN, 260)
        Dong(GroupControl5, Label10, "Trường TN", 0, 2, cbxTruongTN, 260)
        Dat(GroupControl5, SimpleButton2, 376, 2)
        Dong(GroupControl5, Label19, "Ngành TN", 0, 3, cbxNganhTN, 260)
        Dong(GroupControl5, Label12, "Loại bằng", 0, 4, cbxLoaiBang, 260)
        Dong(GroupControl5, Label18, "Số hiệu bằng", 0, 5, txtSoHieuBang, 260)
        Dong(GroupControl5, Label17, "Khu vực", 0, 6, cbxKhuVucDT, 260)
        Dong(GroupControl5, Label20, "Đối tượng", 0, 7, cbxDoiTuongCS, 260)
        Dat(GroupControl5, ckNuocNgoai, 110, 8)

        ' A red star after each field that must be filled.
        For Each p In {Tuple.Create(Label22, CType(txtMa_ho_so, Control)), Tuple.Create(Label11, CType(txtHo_ten, Control)),
                       Tuple.Create(Label37, CType(txtHo_ten_cha, Control)), Tuple.Create(Label27, CType(cbId_he, Control)),
                       Tuple.Create(Label26, CType(cmbID_khoa, Control)), Tuple.Create(Label25, CType(cmbID_nganh, Control)),
                       Tuple.Create(Label28, CType(txtNguoi_tiep_nhan, Control))}
            p.Item1.Text = "*"
            p.Item1.ForeColor = Color.Red
            p.Item1.AutoSize = True
            p.Item1.Location = New Point(p.Item2.Right + 2, p.Item2.Top + 3)
            p.Item2.Parent.Controls.Add(p.Item1)
        Next

        Text = "ĐĂNG KÝ TUYỂN SINH"
        ClientSize = New Size(1004, 762)
        StartPosition = FormStartPosition.CenterScreen
        AcceptButton = cmdSave
    End Sub

    ''' <summary>A field with its label on the left, on the given line of the group, starting at x.</summary>
    Private Sub Dong(ByVal nhom As Control, ByVal nhan As Label, ByVal chu As String, ByVal x As Integer, ByVal dong As Integer, ByVal o As Control, ByVal rong As Integer)
        nhan.Text = chu
        nhan.AutoSize = True
        Dat(nhom, nhan, x, dong)
        ' Drops the label 3 pixels below the top of its line, the same offset the red stars use
        ' beside their fields.
        nhan.Top += 3
        o.Width = rong
        ' A field starts 110 pixels after a label in the left column and 80 after one at any other
        ' x. For example, x = 270 puts the field at 350, or 358 after the margin Dat adds.
        Dat(nhom, o, x + If(x = 0, 110, 80), dong)
    End Sub

    ''' <summary>
    ''' A date picker whose Text takes a date in any form the culture reads, as the .NET one does
    ''' (Mono's takes only its own display format; Fill_Data gives it a stored date and time).
    ''' </summary>
    Private Class NgayPicker
        Inherits DateTimePicker

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                ' An empty value leaves the date as it is. Any other text goes through CDate,
                ' which throws if the culture cannot read it.
                If value <> "" Then Me.Value = CDate(value)
            End Set
        End Property
    End Class

    Private Sub Dat(ByVal nhom As Control, ByVal o As Control, ByVal x As Integer, ByVal dong As Integer)
        o.Location = New Point(x + 8, 24 + dong * 33)
        nhom.Controls.Add(o)
    End Sub
End Class
