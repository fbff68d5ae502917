Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_HoSoSinhVien))
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtM2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtM2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtM2.ForeColor = System.Drawing.Color.Navy
        Me.txtM2.Location = New System.Drawing.Point(309, 52)
        Me.txtM2.MaxLength = 4
        Me.txtM2.Name = "txtM2"
        Me.txtM2.Size = New System.Drawing.Size(67, 27)
        Me.txtM2.TabIndex = 3
        '
        'txtTong_diem
        '
        Me.txtTong_diem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTong_diem.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtTong_diem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTong_diem.ForeColor = System.Drawing.Color.Navy
        Me.txtTong_diem.Location = New System.Drawing.Point(689, 52)
        Me.txtTong_diem.MaxLength = 4
        Me.txtTong_diem.Name = "txtTong_diem"
        Me.txtTong_diem.Size = New System.Drawing.Size(530, 27)
        Me.txtTong_diem.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(557, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(566, 16)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Tổng điểm TS"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(412, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 16)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Điểm M3"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(6, 131)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 16)
        Me.Label15.TabIndex = 204
        Me.Label15.Text = "Thành phần xuất thân"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(357, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 23)
        Me.Label12.TabIndex = 199
        Me.Label12.Text = "(*)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(96, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 23)
        Me.Label11.TabIndex = 198
        Me.Label11.Text = "Quốc tịch"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbID_quoc_tich
        '
        Me.cmbID_quoc_tich.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_quoc_tich.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_quoc_tich.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_quoc_tich.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_quoc_tich.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_quoc_tich.Location = New System.Drawing.Point(184, 98)
        Me.cmbID_quoc_tich.MaxDropDownItems = 9
        Me.cmbID_quoc_tich.MaxLength = 30
        Me.cmbID_quoc_tich.Name = "cmbID_quoc_tich"
        Me.cmbID_quoc_tich.Size = New System.Drawing.Size(192, 27)
        Me.cmbID_quoc_tich.TabIndex = 10
        '
        'txtMa_sv
        '
        Me.txtMa_sv.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtMa_sv.Enabled = False
        Me.txtMa_sv.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtMa_sv.ForeColor = System.Drawing.Color.Navy
        Me.txtMa_sv.Location = New System.Drawing.Point(184, 13)
        Me.txtMa_sv.MaxLength = 20
        Me.txtMa_sv.Name = "txtMa_sv"
        Me.txtMa_sv.ReadOnly = True
        Me.txtMa_sv.Size = New System.Drawing.Size(173, 27)
        Me.txtMa_sv.TabIndex = 2
        '
        'picAnh
        '
        Me.picAnh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAnh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAnh.Image = CType(resources.GetObject("picAnh.Image"), System.Drawing.Image)
        Me.picAnh.Location = New System.Drawing.Point(8, 13)
        Me.picAnh.Name = "picAnh"
        Me.picAnh.Size = New System.Drawing.Size(88, 115)
        Me.picAnh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAnh.TabIndex = 194
        Me.picAnh.TabStop = False
        '
        'dtmNgay_sinh
        '
        Me.dtmNgay_sinh.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.dtmNgay_sinh.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtmNgay_sinh.Checked = False
        Me.dtmNgay_sinh.CustomFormat = "dd/MM/yyyy"
        Me.dtmNgay_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dtmNgay_sinh.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmNgay_sinh.Location = New System.Drawing.Point(184, 70)
        Me.dtmNgay_sinh.Name = "dtmNgay_sinh"
        Me.dtmNgay_sinh.ShowCheckBox = True
        Me.dtmNgay_sinh.Size = New System.Drawing.Size(192, 27)
        Me.dtmNgay_sinh.TabIndex = 6
        '
        'lblGioi_tinh
        '
        Me.lblGioi_tinh.BackColor = System.Drawing.Color.Transparent
        Me.lblGioi_tinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblGioi_tinh.ForeColor = System.Drawing.Color.Black
        Me.lblGioi_tinh.Location = New System.Drawing.Point(378, 70)
        Me.lblGioi_tinh.Name = "lblGioi_tinh"
        Me.lblGioi_tinh.Size = New System.Drawing.Size(72, 23)
        Me.lblGioi_tinh.TabIndex = 157
        Me.lblGioi_tinh.Text = "Giới tính"
        Me.lblGioi_tinh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDan_toc
        '
        Me.lblDan_toc.BackColor = System.Drawing.Color.Transparent
        Me.lblDan_toc.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDan_toc.ForeColor = System.Drawing.Color.Black
        Me.lblDan_toc.Location = New System.Drawing.Point(378, 99)
        Me.lblDan_toc.Name = "lblDan_toc"
        Me.lblDan_toc.Size = New System.Drawing.Size(72, 23)
        Me.lblDan_toc.TabIndex = 153
        Me.lblDan_toc.Text = "Dân tộc"
        Me.lblDan_toc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNgay_sinh
        '
        Me.lblNgay_sinh.BackColor = System.Drawing.Color.Transparent
        Me.lblNgay_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblNgay_sinh.ForeColor = System.Drawing.Color.Black
        Me.lblNgay_sinh.Location = New System.Drawing.Point(96, 70)
        Me.lblNgay_sinh.Name = "lblNgay_sinh"
        Me.lblNgay_sinh.Size = New System.Drawing.Size(82, 23)
        Me.lblNgay_sinh.TabIndex = 146
        Me.lblNgay_sinh.Text = "Ngày sinh"
        Me.lblNgay_sinh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNoi_sinh
        '
        Me.lblNoi_sinh.BackColor = System.Drawing.Color.Transparent
        Me.lblNoi_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblNoi_sinh.ForeColor = System.Drawing.Color.Black
        Me.lblNoi_sinh.Location = New System.Drawing.Point(96, 41)
        Me.lblNoi_sinh.Name = "lblNoi_sinh"
        Me.lblNoi_sinh.Size = New System.Drawing.Size(82, 23)
        Me.lblNoi_sinh.TabIndex = 9
        Me.lblNoi_sinh.Text = "Nơi sinh"
        Me.lblNoi_sinh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMa_sv
        '
        Me.lblMa_sv.BackColor = System.Drawing.Color.Transparent
        Me.lblMa_sv.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblMa_sv.ForeColor = System.Drawing.Color.Black
        Me.lblMa_sv.Location = New System.Drawing.Point(96, 13)
        Me.lblMa_sv.Name = "lblMa_sv"
        Me.lblMa_sv.Size = New System.Drawing.Size(88, 23)
        Me.lblMa_sv.TabIndex = 7
        Me.lblMa_sv.Text = "Mã SV"
        Me.lblMa_sv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbID_dan_toc
        '
        Me.cmbID_dan_toc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_dan_toc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_dan_toc.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_dan_toc.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_dan_toc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_dan_toc.Location = New System.Drawing.Point(488, 99)
        Me.cmbID_dan_toc.MaxDropDownItems = 9
        Me.cmbID_dan_toc.MaxLength = 30
        Me.cmbID_dan_toc.Name = "cmbID_dan_toc"
        Me.cmbID_dan_toc.Size = New System.Drawing.Size(270, 27)
        Me.cmbID_dan_toc.TabIndex = 11
        '
        'cmbID_Noi_sinh
        '
        Me.cmbID_Noi_sinh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_Noi_sinh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_Noi_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_Noi_sinh.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_Noi_sinh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_Noi_sinh.Location = New System.Drawing.Point(184, 40)
        Me.cmbID_Noi_sinh.MaxDropDownItems = 9
        Me.cmbID_Noi_sinh.Name = "cmbID_Noi_sinh"
        Me.cmbID_Noi_sinh.Size = New System.Drawing.Size(192, 27)
        Me.cmbID_Noi_sinh.TabIndex = 4
        '
        'optNam
        '
        Me.optNam.BackColor = System.Drawing.Color.Transparent
        Me.optNam.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.optNam.Location = New System.Drawing.Point(488, 70)
        Me.optNam.Name = "optNam"
        Me.optNam.Size = New System.Drawing.Size(98, 23)
        Me.optNam.TabIndex = 7
        Me.optNam.Text = "Nam"
        Me.optNam.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.chkHocVanHoa)
        Me.GroupBox4.Controls.Add(Me.cmbID_ton_giao)
        Me.GroupBox4.Controls.Add(Me.cmbID_xa_tt)
        Me.GroupBox4.Controls.Add(Me.Label177)
        Me.GroupBox4.Controls.Add(Me.txtEmailTruong)
        Me.GroupBox4.Controls.Add(Me.Label173)
        Me.GroupBox4.Controls.Add(Me.txtSo_the_thu_vien)
        Me.GroupBox4.Controls.Add(Me.Label172)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.txtMa_so_bao_hiem)
        Me.GroupBox4.Controls.Add(Me.Label176)
        Me.GroupBox4.Controls.Add(Me.cmbID_nhom_dt)
        Me.GroupBox4.Controls.Add(Me.txtSo_tai_khoan)
        Me.GroupBox4.Controls.Add(Me.dtmNgay_vao_dang)
        Me.GroupBox4.Controls.Add(Me.Label175)
        Me.GroupBox4.Controls.Add(Me.txtTen_ngan_hang)
        Me.GroupBox4.Controls.Add(Me.lblTon_giao)
        Me.GroupBox4.Controls.Add(Me.lblDoi_tuong_HB)
        Me.GroupBox4.Controls.Add(Me.Label174)
        Me.GroupBox4.Controls.Add(Me.cmbID_doi_tuong_hb)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtDien_thoai_NR)
        Me.GroupBox4.Controls.Add(Me.txtNoiCap)
        Me.GroupBox4.Controls.Add(Me.dtmNgay_cap)
        Me.GroupBox4.Controls.Add(Me.dtmNgay_vao_doan)
        Me.GroupBox4.Controls.Add(Me.txtNoCard)
        Me.GroupBox4.Controls.Add(Me.lblCardNo)
        Me.GroupBox4.Controls.Add(Me.lblNhom_dt)
        Me.GroupBox4.Controls.Add(Me.lblDoi_tuong)
        Me.GroupBox4.Controls.Add(Me.txtCMND)
        Me.GroupBox4.Controls.Add(Me.lblTinh)
        Me.GroupBox4.Controls.Add(Me.txtHo_ten)
        Me.GroupBox4.Controls.Add(Me.lblDia_chi)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label171)
        Me.GroupBox4.Controls.Add(Me.txtNoiO_hiennay)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label168)
        Me.GroupBox4.Controls.Add(Me.txtEmail)
        Me.GroupBox4.Controls.Add(Me.Label165)
        Me.GroupBox4.Controls.Add(Me.lblDien_thoai_NR)
        Me.GroupBox4.Controls.Add(Me.txtDienThoaiCaNhan)
        Me.GroupBox4.Controls.Add(Me.cmbID_doi_tuong_cs)
        Me.GroupBox4.Controls.Add(Me.Label164)
        Me.GroupBox4.Controls.Add(Me.cmbID_huyen_tt)
        Me.GroupBox4.Controls.Add(Me.txtDia_chi_Bao_tin)
        Me.GroupBox4.Controls.Add(Me.lblDia_chi_bao_tin)
        Me.GroupBox4.Controls.Add(Me.Label170)
        Me.GroupBox4.Controls.Add(Me.lblHuyen)
        Me.GroupBox4.Controls.Add(Me.lblHo_ten)
        Me.GroupBox4.Controls.Add(Me.txtDia_chi)
        Me.GroupBox4.Controls.Add(Me.cmbID_tinh_tt)
        Me.GroupBox4.Controls.Add(Me.optNu)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1228, 441)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Lý lịch sinh viên"
        '
        'chkHocVanHoa
        '
        Me.chkHocVanHoa.AutoSize = True
        Me.chkHocVanHoa.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.chkHocVanHoa.Location = New System.Drawing.Point(491, 162)
        Me.chkHocVanHoa.Name = "chkHocVanHoa"
        Me.chkHocVanHoa.Size = New System.Drawing.Size(122, 23)
        Me.chkHocVanHoa.TabIndex = 260
        Me.chkHocVanHoa.Text = "Học văn hóa"
        Me.chkHocVanHoa.UseVisualStyleBackColor = True
        '
        'cmbID_ton_giao
        '
        Me.cmbID_ton_giao.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_ton_giao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_ton_giao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_ton_giao.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_ton_giao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_ton_giao.Location = New System.Drawing.Point(488, 128)
        Me.cmbID_ton_giao.MaxDropDownItems = 9
        Me.cmbID_ton_giao.MaxLength = 30
        Me.cmbID_ton_giao.Name = "cmbID_ton_giao"
        Me.cmbID_ton_giao.Size = New System.Drawing.Size(270, 27)
        Me.cmbID_ton_giao.TabIndex = 259
        '
        'cmbID_xa_tt
        '
        Me.cmbID_xa_tt.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_xa_tt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_xa_tt.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_xa_tt.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_xa_tt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_xa_tt.Location = New System.Drawing.Point(891, 186)
        Me.cmbID_xa_tt.MaxDropDownItems = 5
        Me.cmbID_xa_tt.MaxLength = 30
        Me.cmbID_xa_tt.Name = "cmbID_xa_tt"
        Me.cmbID_xa_tt.Size = New System.Drawing.Size(299, 27)
        Me.cmbID_xa_tt.TabIndex = 257
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(769, 187)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(105, 23)
        Me.Label177.TabIndex = 258
        Me.Label177.Text = "Huyện/Quận"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailTruong
        '
        Me.txtEmailTruong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtEmailTruong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEmailTruong.ForeColor = System.Drawing.Color.Navy
        Me.txtEmailTruong.Location = New System.Drawing.Point(488, 308)
        Me.txtEmailTruong.MaxLength = 100
        Me.txtEmailTruong.Name = "txtEmailTruong"
        Me.txtEmailTruong.Size = New System.Drawing.Size(270, 27)
        Me.txtEmailTruong.TabIndex = 255
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(376, 308)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(106, 23)
        Me.Label173.TabIndex = 256
        Me.Label173.Text = "Email SV:"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSo_the_thu_vien
        '
        Me.txtSo_the_thu_vien.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSo_the_thu_vien.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSo_the_thu_vien.ForeColor = System.Drawing.Color.Navy
        Me.txtSo_the_thu_vien.Location = New System.Drawing.Point(891, 314)
        Me.txtSo_the_thu_vien.MaxLength = 30
        Me.txtSo_the_thu_vien.Name = "txtSo_the_thu_vien"
        Me.txtSo_the_thu_vien.Size = New System.Drawing.Size(299, 29)
        Me.txtSo_the_thu_vien.TabIndex = 252
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Location = New System.Drawing.Point(775, 315)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(102, 23)
        Me.Label172.TabIndex = 253
        Me.Label172.Text = "Số thẻ thư viện:"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(755, 133)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(137, 23)
        Me.Label52.TabIndex = 230
        Me.Label52.Text = "Ngày vào Đảng:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMa_so_bao_hiem
        '
        Me.txtMa_so_bao_hiem.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtMa_so_bao_hiem.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMa_so_bao_hiem.ForeColor = System.Drawing.Color.Navy
        Me.txtMa_so_bao_hiem.Location = New System.Drawing.Point(891, 281)
        Me.txtMa_so_bao_hiem.MaxLength = 30
        Me.txtMa_so_bao_hiem.Name = "txtMa_so_bao_hiem"
        Me.txtMa_so_bao_hiem.Size = New System.Drawing.Size(299, 29)
        Me.txtMa_so_bao_hiem.TabIndex = 250
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.Transparent
        Me.Label176.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.ForeColor = System.Drawing.Color.Black
        Me.Label176.Location = New System.Drawing.Point(775, 282)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(102, 23)
        Me.Label176.TabIndex = 251
        Me.Label176.Text = "Mã số bảo hiểm"
        '
        'cmbID_nhom_dt
        '
        Me.cmbID_nhom_dt.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_nhom_dt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_nhom_dt.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_nhom_dt.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_nhom_dt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_nhom_dt.Location = New System.Drawing.Point(488, 244)
        Me.cmbID_nhom_dt.MaxDropDownItems = 5
        Me.cmbID_nhom_dt.MaxLength = 50
        Me.cmbID_nhom_dt.Name = "cmbID_nhom_dt"
        Me.cmbID_nhom_dt.Size = New System.Drawing.Size(270, 27)
        Me.cmbID_nhom_dt.TabIndex = 23
        '
        'txtSo_tai_khoan
        '
        Me.txtSo_tai_khoan.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSo_tai_khoan.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSo_tai_khoan.ForeColor = System.Drawing.Color.Navy
        Me.txtSo_tai_khoan.Location = New System.Drawing.Point(892, 217)
        Me.txtSo_tai_khoan.MaxLength = 200
        Me.txtSo_tai_khoan.Multiline = True
        Me.txtSo_tai_khoan.Name = "txtSo_tai_khoan"
        Me.txtSo_tai_khoan.Size = New System.Drawing.Size(298, 25)
        Me.txtSo_tai_khoan.TabIndex = 246
        '
        'dtmNgay_vao_dang
        '
        Me.dtmNgay_vao_dang.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.dtmNgay_vao_dang.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtmNgay_vao_dang.Checked = False
        Me.dtmNgay_vao_dang.CustomFormat = "dd/MM/yyyy"
        Me.dtmNgay_vao_dang.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dtmNgay_vao_dang.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmNgay_vao_dang.Location = New System.Drawing.Point(891, 131)
        Me.dtmNgay_vao_dang.Name = "dtmNgay_vao_dang"
        Me.dtmNgay_vao_dang.ShowCheckBox = True
        Me.dtmNgay_vao_dang.Size = New System.Drawing.Size(299, 27)
        Me.dtmNgay_vao_dang.TabIndex = 15
        Me.dtmNgay_vao_dang.Value = New Date(2011, 6, 20, 0, 0, 0, 0)
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(783, 216)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(102, 26)
        Me.Label175.TabIndex = 249
        Me.Label175.Text = "Số tài khoản"
        '
        'txtTen_ngan_hang
        '
        Me.txtTen_ngan_hang.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtTen_ngan_hang.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTen_ngan_hang.ForeColor = System.Drawing.Color.Navy
        Me.txtTen_ngan_hang.Location = New System.Drawing.Point(891, 248)
        Me.txtTen_ngan_hang.MaxLength = 30
        Me.txtTen_ngan_hang.Name = "txtTen_ngan_hang"
        Me.txtTen_ngan_hang.Size = New System.Drawing.Size(299, 29)
        Me.txtTen_ngan_hang.TabIndex = 247
        '
        'lblTon_giao
        '
        Me.lblTon_giao.BackColor = System.Drawing.Color.Transparent
        Me.lblTon_giao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblTon_giao.ForeColor = System.Drawing.Color.Black
        Me.lblTon_giao.Location = New System.Drawing.Point(381, 129)
        Me.lblTon_giao.Name = "lblTon_giao"
        Me.lblTon_giao.Size = New System.Drawing.Size(106, 23)
        Me.lblTon_giao.TabIndex = 155
        Me.lblTon_giao.Text = "Tôn giáo"
        Me.lblTon_giao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDoi_tuong_HB
        '
        Me.lblDoi_tuong_HB.BackColor = System.Drawing.Color.Transparent
        Me.lblDoi_tuong_HB.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDoi_tuong_HB.ForeColor = System.Drawing.Color.Black
        Me.lblDoi_tuong_HB.Location = New System.Drawing.Point(378, 216)
        Me.lblDoi_tuong_HB.Name = "lblDoi_tuong_HB"
        Me.lblDoi_tuong_HB.Size = New System.Drawing.Size(106, 23)
        Me.lblDoi_tuong_HB.TabIndex = 195
        Me.lblDoi_tuong_HB.Text = "Đối tượng TC"
        Me.lblDoi_tuong_HB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(775, 249)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(102, 23)
        Me.Label174.TabIndex = 248
        Me.Label174.Text = "Tên ngân hàng"
        '
        'cmbID_doi_tuong_hb
        '
        Me.cmbID_doi_tuong_hb.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_doi_tuong_hb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_doi_tuong_hb.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_doi_tuong_hb.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_doi_tuong_hb.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_doi_tuong_hb.Location = New System.Drawing.Point(488, 215)
        Me.cmbID_doi_tuong_hb.MaxDropDownItems = 5
        Me.cmbID_doi_tuong_hb.MaxLength = 50
        Me.cmbID_doi_tuong_hb.Name = "cmbID_doi_tuong_hb"
        Me.cmbID_doi_tuong_hb.Size = New System.Drawing.Size(270, 27)
        Me.cmbID_doi_tuong_hb.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(1143, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 23)
        Me.Label13.TabIndex = 200
        Me.Label13.Text = "(*)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDien_thoai_NR
        '
        Me.txtDien_thoai_NR.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDien_thoai_NR.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDien_thoai_NR.ForeColor = System.Drawing.Color.Navy
        Me.txtDien_thoai_NR.Location = New System.Drawing.Point(144, 245)
        Me.txtDien_thoai_NR.MaxLength = 15
        Me.txtDien_thoai_NR.Name = "txtDien_thoai_NR"
        Me.txtDien_thoai_NR.Size = New System.Drawing.Size(232, 27)
        Me.txtDien_thoai_NR.TabIndex = 22
        '
        'txtNoiCap
        '
        Me.txtNoiCap.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNoiCap.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNoiCap.ForeColor = System.Drawing.Color.Navy
        Me.txtNoiCap.Location = New System.Drawing.Point(653, 40)
        Me.txtNoiCap.MaxLength = 30
        Me.txtNoiCap.Name = "txtNoiCap"
        Me.txtNoiCap.Size = New System.Drawing.Size(104, 27)
        Me.txtNoiCap.TabIndex = 241
        '
        'dtmNgay_cap
        '
        Me.dtmNgay_cap.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.dtmNgay_cap.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtmNgay_cap.Checked = False
        Me.dtmNgay_cap.CustomFormat = "dd/MM/yyyy"
        Me.dtmNgay_cap.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dtmNgay_cap.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmNgay_cap.Location = New System.Drawing.Point(891, 41)
        Me.dtmNgay_cap.Name = "dtmNgay_cap"
        Me.dtmNgay_cap.ShowCheckBox = True
        Me.dtmNgay_cap.Size = New System.Drawing.Size(298, 27)
        Me.dtmNgay_cap.TabIndex = 14
        Me.dtmNgay_cap.Value = New Date(2011, 6, 20, 0, 0, 0, 0)
        '
        'dtmNgay_vao_doan
        '
        Me.dtmNgay_vao_doan.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.dtmNgay_vao_doan.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtmNgay_vao_doan.Checked = False
        Me.dtmNgay_vao_doan.CustomFormat = "dd/MM/yyyy"
        Me.dtmNgay_vao_doan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dtmNgay_vao_doan.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmNgay_vao_doan.Location = New System.Drawing.Point(892, 102)
        Me.dtmNgay_vao_doan.Name = "dtmNgay_vao_doan"
        Me.dtmNgay_vao_doan.ShowCheckBox = True
        Me.dtmNgay_vao_doan.Size = New System.Drawing.Size(297, 27)
        Me.dtmNgay_vao_doan.TabIndex = 14
        Me.dtmNgay_vao_doan.Value = New Date(2011, 6, 20, 0, 0, 0, 0)
        '
        'txtNoCard
        '
        Me.txtNoCard.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNoCard.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNoCard.ForeColor = System.Drawing.Color.Navy
        Me.txtNoCard.Location = New System.Drawing.Point(892, 68)
        Me.txtNoCard.MaxLength = 30
        Me.txtNoCard.Name = "txtNoCard"
        Me.txtNoCard.Size = New System.Drawing.Size(72, 27)
        Me.txtNoCard.TabIndex = 9
        Me.txtNoCard.Visible = False
        '
        'lblCardNo
        '
        Me.lblCardNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCardNo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblCardNo.ForeColor = System.Drawing.Color.Black
        Me.lblCardNo.Location = New System.Drawing.Point(770, 72)
        Me.lblCardNo.Name = "lblCardNo"
        Me.lblCardNo.Size = New System.Drawing.Size(102, 23)
        Me.lblCardNo.TabIndex = 236
        Me.lblCardNo.Text = "ID Card"
        Me.lblCardNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCardNo.Visible = False
        '
        'lblNhom_dt
        '
        Me.lblNhom_dt.BackColor = System.Drawing.Color.Transparent
        Me.lblNhom_dt.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblNhom_dt.ForeColor = System.Drawing.Color.Black
        Me.lblNhom_dt.Location = New System.Drawing.Point(378, 245)
        Me.lblNhom_dt.Name = "lblNhom_dt"
        Me.lblNhom_dt.Size = New System.Drawing.Size(106, 23)
        Me.lblNhom_dt.TabIndex = 180
        Me.lblNhom_dt.Text = "Nhóm đối tượng"
        Me.lblNhom_dt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDoi_tuong
        '
        Me.lblDoi_tuong.BackColor = System.Drawing.Color.Transparent
        Me.lblDoi_tuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDoi_tuong.ForeColor = System.Drawing.Color.Black
        Me.lblDoi_tuong.Location = New System.Drawing.Point(8, 216)
        Me.lblDoi_tuong.Name = "lblDoi_tuong"
        Me.lblDoi_tuong.Size = New System.Drawing.Size(126, 23)
        Me.lblDoi_tuong.TabIndex = 178
        Me.lblDoi_tuong.Text = "Đối tượng CS"
        Me.lblDoi_tuong.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCMND
        '
        Me.txtCMND.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtCMND.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCMND.ForeColor = System.Drawing.Color.Navy
        Me.txtCMND.Location = New System.Drawing.Point(487, 41)
        Me.txtCMND.MaxLength = 30
        Me.txtCMND.Name = "txtCMND"
        Me.txtCMND.Size = New System.Drawing.Size(89, 27)
        Me.txtCMND.TabIndex = 9
        '
        'lblTinh
        '
        Me.lblTinh.BackColor = System.Drawing.Color.Transparent
        Me.lblTinh.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTinh.ForeColor = System.Drawing.Color.Black
        Me.lblTinh.Location = New System.Drawing.Point(8, 190)
        Me.lblTinh.Name = "lblTinh"
        Me.lblTinh.Size = New System.Drawing.Size(136, 16)
        Me.lblTinh.TabIndex = 171
        Me.lblTinh.Text = "Tỉnh/T.Phố"
        Me.lblTinh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHo_ten
        '
        Me.txtHo_ten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHo_ten.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_ten.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_ten.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_ten.Location = New System.Drawing.Point(487, 11)
        Me.txtHo_ten.MaxLength = 30
        Me.txtHo_ten.Name = "txtHo_ten"
        Me.txtHo_ten.Size = New System.Drawing.Size(650, 27)
        Me.txtHo_ten.TabIndex = 3
        '
        'lblDia_chi
        '
        Me.lblDia_chi.BackColor = System.Drawing.Color.Transparent
        Me.lblDia_chi.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDia_chi.ForeColor = System.Drawing.Color.Black
        Me.lblDia_chi.Location = New System.Drawing.Point(8, 160)
        Me.lblDia_chi.Name = "lblDia_chi"
        Me.lblDia_chi.Size = New System.Drawing.Size(136, 16)
        Me.lblDia_chi.TabIndex = 193
        Me.lblDia_chi.Text = "Hộ khẩu thường trú"
        Me.lblDia_chi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(381, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 23)
        Me.Label14.TabIndex = 236
        Me.Label14.Text = "CMND"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(769, 45)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(106, 23)
        Me.Label171.TabIndex = 229
        Me.Label171.Text = "Ngày cấp"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoiO_hiennay
        '
        Me.txtNoiO_hiennay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoiO_hiennay.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNoiO_hiennay.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNoiO_hiennay.ForeColor = System.Drawing.Color.Navy
        Me.txtNoiO_hiennay.Location = New System.Drawing.Point(144, 381)
        Me.txtNoiO_hiennay.MaxLength = 200
        Me.txtNoiO_hiennay.Multiline = True
        Me.txtNoiO_hiennay.Name = "txtNoiO_hiennay"
        Me.txtNoiO_hiennay.Size = New System.Drawing.Size(1073, 35)
        Me.txtNoiO_hiennay.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(757, 106)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 23)
        Me.Label23.TabIndex = 229
        Me.Label23.Text = "Ngày vào Đoàn:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(4, 384)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(136, 26)
        Me.Label168.TabIndex = 237
        Me.Label168.Text = "Nơi ở hiện nay"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Location = New System.Drawing.Point(488, 276)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(270, 27)
        Me.txtEmail.TabIndex = 1
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(376, 276)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(106, 23)
        Me.Label165.TabIndex = 240
        Me.Label165.Text = "Email"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDien_thoai_NR
        '
        Me.lblDien_thoai_NR.BackColor = System.Drawing.Color.Transparent
        Me.lblDien_thoai_NR.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDien_thoai_NR.ForeColor = System.Drawing.Color.Black
        Me.lblDien_thoai_NR.Location = New System.Drawing.Point(8, 245)
        Me.lblDien_thoai_NR.Name = "lblDien_thoai_NR"
        Me.lblDien_thoai_NR.Size = New System.Drawing.Size(136, 23)
        Me.lblDien_thoai_NR.TabIndex = 179
        Me.lblDien_thoai_NR.Text = "Điện thoại nhà riêng "
        Me.lblDien_thoai_NR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDienThoaiCaNhan
        '
        Me.txtDienThoaiCaNhan.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDienThoaiCaNhan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDienThoaiCaNhan.ForeColor = System.Drawing.Color.Navy
        Me.txtDienThoaiCaNhan.Location = New System.Drawing.Point(144, 276)
        Me.txtDienThoaiCaNhan.MaxLength = 15
        Me.txtDienThoaiCaNhan.Name = "txtDienThoaiCaNhan"
        Me.txtDienThoaiCaNhan.Size = New System.Drawing.Size(232, 27)
        Me.txtDienThoaiCaNhan.TabIndex = 0
        '
        'cmbID_doi_tuong_cs
        '
        Me.cmbID_doi_tuong_cs.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_doi_tuong_cs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_doi_tuong_cs.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_doi_tuong_cs.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_doi_tuong_cs.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_doi_tuong_cs.Location = New System.Drawing.Point(144, 215)
        Me.cmbID_doi_tuong_cs.MaxDropDownItems = 5
        Me.cmbID_doi_tuong_cs.MaxLength = 50
        Me.cmbID_doi_tuong_cs.Name = "cmbID_doi_tuong_cs"
        Me.cmbID_doi_tuong_cs.Size = New System.Drawing.Size(232, 27)
        Me.cmbID_doi_tuong_cs.TabIndex = 20
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(6, 276)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(136, 23)
        Me.Label164.TabIndex = 238
        Me.Label164.Text = "Điện thoại cá nhân"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbID_huyen_tt
        '
        Me.cmbID_huyen_tt.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_huyen_tt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_huyen_tt.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_huyen_tt.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_huyen_tt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_huyen_tt.Location = New System.Drawing.Point(488, 186)
        Me.cmbID_huyen_tt.MaxDropDownItems = 5
        Me.cmbID_huyen_tt.MaxLength = 30
        Me.cmbID_huyen_tt.Name = "cmbID_huyen_tt"
        Me.cmbID_huyen_tt.Size = New System.Drawing.Size(270, 27)
        Me.cmbID_huyen_tt.TabIndex = 19
        '
        'txtDia_chi_Bao_tin
        '
        Me.txtDia_chi_Bao_tin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDia_chi_Bao_tin.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDia_chi_Bao_tin.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDia_chi_Bao_tin.ForeColor = System.Drawing.Color.Navy
        Me.txtDia_chi_Bao_tin.Location = New System.Drawing.Point(144, 345)
        Me.txtDia_chi_Bao_tin.MaxLength = 200
        Me.txtDia_chi_Bao_tin.Multiline = True
        Me.txtDia_chi_Bao_tin.Name = "txtDia_chi_Bao_tin"
        Me.txtDia_chi_Bao_tin.Size = New System.Drawing.Size(1046, 27)
        Me.txtDia_chi_Bao_tin.TabIndex = 2
        '
        'lblDia_chi_bao_tin
        '
        Me.lblDia_chi_bao_tin.BackColor = System.Drawing.Color.Transparent
        Me.lblDia_chi_bao_tin.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDia_chi_bao_tin.ForeColor = System.Drawing.Color.Black
        Me.lblDia_chi_bao_tin.Location = New System.Drawing.Point(2, 345)
        Me.lblDia_chi_bao_tin.Name = "lblDia_chi_bao_tin"
        Me.lblDia_chi_bao_tin.Size = New System.Drawing.Size(136, 30)
        Me.lblDia_chi_bao_tin.TabIndex = 192
        Me.lblDia_chi_bao_tin.Text = "Địa chỉ báo tin"
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(578, 43)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(81, 23)
        Me.Label170.TabIndex = 9
        Me.Label170.Text = "Nơi cấp"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHuyen
        '
        Me.lblHuyen.BackColor = System.Drawing.Color.Transparent
        Me.lblHuyen.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblHuyen.ForeColor = System.Drawing.Color.Black
        Me.lblHuyen.Location = New System.Drawing.Point(378, 187)
        Me.lblHuyen.Name = "lblHuyen"
        Me.lblHuyen.Size = New System.Drawing.Size(105, 23)
        Me.lblHuyen.TabIndex = 172
        Me.lblHuyen.Text = "Huyện/Quận"
        Me.lblHuyen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHo_ten
        '
        Me.lblHo_ten.BackColor = System.Drawing.Color.Transparent
        Me.lblHo_ten.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblHo_ten.ForeColor = System.Drawing.Color.Black
        Me.lblHo_ten.Location = New System.Drawing.Point(381, 9)
        Me.lblHo_ten.Name = "lblHo_ten"
        Me.lblHo_ten.Size = New System.Drawing.Size(90, 23)
        Me.lblHo_ten.TabIndex = 148
        Me.lblHo_ten.Text = "Họ và tên"
        Me.lblHo_ten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDia_chi
        '
        Me.txtDia_chi.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDia_chi.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDia_chi.ForeColor = System.Drawing.Color.Navy
        Me.txtDia_chi.Location = New System.Drawing.Point(144, 157)
        Me.txtDia_chi.MaxLength = 100
        Me.txtDia_chi.Name = "txtDia_chi"
        Me.txtDia_chi.Size = New System.Drawing.Size(232, 27)
        Me.txtDia_chi.TabIndex = 16
        '
        'cmbID_tinh_tt
        '
        Me.cmbID_tinh_tt.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_tinh_tt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_tinh_tt.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_tinh_tt.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_tinh_tt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_tinh_tt.Location = New System.Drawing.Point(144, 186)
        Me.cmbID_tinh_tt.MaxDropDownItems = 9
        Me.cmbID_tinh_tt.MaxLength = 30
        Me.cmbID_tinh_tt.Name = "cmbID_tinh_tt"
        Me.cmbID_tinh_tt.Size = New System.Drawing.Size(232, 27)
        Me.cmbID_tinh_tt.TabIndex = 18
        '
        'optNu
        '
        Me.optNu.BackColor = System.Drawing.Color.Transparent
        Me.optNu.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.optNu.ForeColor = System.Drawing.Color.Black
        Me.optNu.Location = New System.Drawing.Point(589, 71)
        Me.optNu.Name = "optNu"
        Me.optNu.Size = New System.Drawing.Size(81, 23)
        Me.optNu.TabIndex = 8
        Me.optNu.Text = "Nữ"
        Me.optNu.UseVisualStyleBackColor = False
        '
        'tabLy_lich_bo_sung
        '
        Me.tabLy_lich_bo_sung.Controls.Add(Me.GroupBox1)
        Me.tabLy_lich_bo_sung.Controls.Add(Me.GroupBox2)
        Me.tabLy_lich_bo_sung.ImageIndex = 1
        Me.tabLy_lich_bo_sung.Location = New System.Drawing.Point(4, 28)
        Me.tabLy_lich_bo_sung.Name = "tabLy_lich_bo_sung"
        Me.tabLy_lich_bo_sung.Size = New System.Drawing.Size(1228, 562)
        Me.tabLy_lich_bo_sung.TabIndex = 5
        Me.tabLy_lich_bo_sung.Text = "Lý lịch bổ sung"
        Me.tabLy_lich_bo_sung.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtXep_loai_hanh_kiem)
        Me.GroupBox1.Controls.Add(Me.txtXep_loai_tot_nghiep)
        Me.GroupBox1.Controls.Add(Me.txtXep_loai_hoc_tap)
        Me.GroupBox1.Controls.Add(Me.txtQua_trinh)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtKhen_thuong)
        Me.GroupBox1.Controls.Add(Me.txtLy_do_thuong)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtDiem_thuong)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtNam_TN)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1225, 163)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kết quả học tập cuối cấp"
        '
        'txtXep_loai_hanh_kiem
        '
        Me.txtXep_loai_hanh_kiem.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtXep_loai_hanh_kiem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtXep_loai_hanh_kiem.ForeColor = System.Drawing.Color.Navy
        Me.txtXep_loai_hanh_kiem.Location = New System.Drawing.Point(539, 14)
        Me.txtXep_loai_hanh_kiem.MaxLength = 20
        Me.txtXep_loai_hanh_kiem.Name = "txtXep_loai_hanh_kiem"
        Me.txtXep_loai_hanh_kiem.Size = New System.Drawing.Size(120, 27)
        Me.txtXep_loai_hanh_kiem.TabIndex = 1
        '
        'txtXep_loai_tot_nghiep
        '
        Me.txtXep_loai_tot_nghiep.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtXep_loai_tot_nghiep.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtXep_loai_tot_nghiep.ForeColor = System.Drawing.Color.Navy
        Me.txtXep_loai_tot_nghiep.Location = New System.Drawing.Point(138, 42)
        Me.txtXep_loai_tot_nghiep.MaxLength = 20
        Me.txtXep_loai_tot_nghiep.Name = "txtXep_loai_tot_nghiep"
        Me.txtXep_loai_tot_nghiep.Size = New System.Drawing.Size(120, 27)
        Me.txtXep_loai_tot_nghiep.TabIndex = 2
        '
        'txtXep_loai_hoc_tap
        '
        Me.txtXep_loai_hoc_tap.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtXep_loai_hoc_tap.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtXep_loai_hoc_tap.ForeColor = System.Drawing.Color.Navy
        Me.txtXep_loai_hoc_tap.Location = New System.Drawing.Point(138, 14)
        Me.txtXep_loai_hoc_tap.MaxLength = 20
        Me.txtXep_loai_hoc_tap.Name = "txtXep_loai_hoc_tap"
        Me.txtXep_loai_hoc_tap.Size = New System.Drawing.Size(120, 27)
        Me.txtXep_loai_hoc_tap.TabIndex = 0
        '
        'txtQua_trinh
        '
        Me.txtQua_trinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQua_trinh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtQua_trinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtQua_trinh.ForeColor = System.Drawing.Color.Navy
        Me.txtQua_trinh.Location = New System.Drawing.Point(140, 131)
        Me.txtQua_trinh.MaxLength = 1000
        Me.txtQua_trinh.Multiline = True
        Me.txtQua_trinh.Name = "txtQua_trinh"
        Me.txtQua_trinh.Size = New System.Drawing.Size(1081, 27)
        Me.txtQua_trinh.TabIndex = 7
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(7, 131)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(136, 39)
        Me.Label34.TabIndex = 190
        Me.Label34.Text = "TT quá trình HT,LĐ"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(7, 98)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(127, 39)
        Me.Label33.TabIndex = 188
        Me.Label33.Text = "Khen thưởng / Kỷ luật"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKhen_thuong
        '
        Me.txtKhen_thuong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKhen_thuong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtKhen_thuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKhen_thuong.ForeColor = System.Drawing.Color.Navy
        Me.txtKhen_thuong.Location = New System.Drawing.Point(140, 98)
        Me.txtKhen_thuong.MaxLength = 1000
        Me.txtKhen_thuong.Multiline = True
        Me.txtKhen_thuong.Name = "txtKhen_thuong"
        Me.txtKhen_thuong.Size = New System.Drawing.Size(1081, 30)
        Me.txtKhen_thuong.TabIndex = 6
        '
        'txtLy_do_thuong
        '
        Me.txtLy_do_thuong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLy_do_thuong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLy_do_thuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtLy_do_thuong.ForeColor = System.Drawing.Color.Navy
        Me.txtLy_do_thuong.Location = New System.Drawing.Point(539, 72)
        Me.txtLy_do_thuong.MaxLength = 20
        Me.txtLy_do_thuong.Name = "txtLy_do_thuong"
        Me.txtLy_do_thuong.Size = New System.Drawing.Size(682, 27)
        Me.txtLy_do_thuong.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(400, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 16)
        Me.Label30.TabIndex = 182
        Me.Label30.Text = "Lý do thưởng điểm"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiem_thuong
        '
        Me.txtDiem_thuong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDiem_thuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDiem_thuong.ForeColor = System.Drawing.Color.Navy
        Me.txtDiem_thuong.Location = New System.Drawing.Point(139, 72)
        Me.txtDiem_thuong.MaxLength = 4
        Me.txtDiem_thuong.Name = "txtDiem_thuong"
        Me.txtDiem_thuong.Size = New System.Drawing.Size(120, 27)
        Me.txtDiem_thuong.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(7, 76)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(126, 16)
        Me.Label29.TabIndex = 180
        Me.Label29.Text = "Điểm thưởng"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNam_TN
        '
        Me.txtNam_TN.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNam_TN.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNam_TN.ForeColor = System.Drawing.Color.Navy
        Me.txtNam_TN.Location = New System.Drawing.Point(539, 45)
        Me.txtNam_TN.MaxLength = 4
        Me.txtNam_TN.Name = "txtNam_TN"
        Me.txtNam_TN.Size = New System.Drawing.Size(120, 27)
        Me.txtNam_TN.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(400, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(136, 16)
        Me.Label28.TabIndex = 178
        Me.Label28.Text = "Năm tốt nghiệp"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 49)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(126, 16)
        Me.Label27.TabIndex = 177
        Me.Label27.Text = "Xếp loại loại TN"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(400, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(136, 16)
        Me.Label26.TabIndex = 175
        Me.Label26.Text = "Xếp loại hạnh kiểm"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(7, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(126, 16)
        Me.Label25.TabIndex = 173
        Me.Label25.Text = "Xếp loại học tập"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtNamSinhMe)
        Me.GroupBox2.Controls.Add(Me.Label167)
        Me.GroupBox2.Controls.Add(Me.txtNamSinhCha)
        Me.GroupBox2.Controls.Add(Me.Label166)
        Me.GroupBox2.Controls.Add(Me.txtAnh_chi_em)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.cmbQuoc_tich_vo_chong)
        Me.GroupBox2.Controls.Add(Me.txtton_giao_vo_chong)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.cmbDan_toc_vo_chong)
        Me.GroupBox2.Controls.Add(Me.txtHo_ten_vo_chong)
        Me.GroupBox2.Controls.Add(Me.txtHo_khau_TT_vo_chong)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.txtHoat_dong_XHCT_vo_chong)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.cmbQuoc_tich_me)
        Me.GroupBox2.Controls.Add(Me.txtTon_giao_me)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.cmbDan_toc_me)
        Me.GroupBox2.Controls.Add(Me.txtHo_ten_me)
    End Sub

End Class
