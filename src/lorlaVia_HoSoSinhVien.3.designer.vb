Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2.Controls.Add(Me.txtHoat_dong_XHCT_me)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txtHo_khau_TT_me)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.cmbQuoc_tich_cha)
        Me.GroupBox2.Controls.Add(Me.txtTon_giao_cha)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.cmbDan_toc_cha)
        Me.GroupBox2.Controls.Add(Me.txtHo_ten_cha)
        Me.GroupBox2.Controls.Add(Me.txtHoat_dong_XHCT_cha)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtHo_khau_TT_cha)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1225, 403)
        Me.GroupBox2.TabIndex = 192
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Thông tin gia đình"
        '
        'txtNamSinhMe
        '
        Me.txtNamSinhMe.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNamSinhMe.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNamSinhMe.ForeColor = System.Drawing.Color.Navy
        Me.txtNamSinhMe.Location = New System.Drawing.Point(139, 136)
        Me.txtNamSinhMe.MaxLength = 4
        Me.txtNamSinhMe.Name = "txtNamSinhMe"
        Me.txtNamSinhMe.Size = New System.Drawing.Size(134, 27)
        Me.txtNamSinhMe.TabIndex = 11
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(6, 138)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(136, 16)
        Me.Label167.TabIndex = 233
        Me.Label167.Text = "Năm sinh mẹ"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNamSinhCha
        '
        Me.txtNamSinhCha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNamSinhCha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNamSinhCha.ForeColor = System.Drawing.Color.Navy
        Me.txtNamSinhCha.Location = New System.Drawing.Point(139, 47)
        Me.txtNamSinhCha.MaxLength = 4
        Me.txtNamSinhCha.Name = "txtNamSinhCha"
        Me.txtNamSinhCha.Size = New System.Drawing.Size(134, 27)
        Me.txtNamSinhCha.TabIndex = 4
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(7, 50)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(136, 16)
        Me.Label166.TabIndex = 231
        Me.Label166.Text = "Năm sinh cha"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAnh_chi_em
        '
        Me.txtAnh_chi_em.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAnh_chi_em.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtAnh_chi_em.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAnh_chi_em.ForeColor = System.Drawing.Color.Navy
        Me.txtAnh_chi_em.Location = New System.Drawing.Point(140, 283)
        Me.txtAnh_chi_em.MaxLength = 1000
        Me.txtAnh_chi_em.Multiline = True
        Me.txtAnh_chi_em.Name = "txtAnh_chi_em"
        Me.txtAnh_chi_em.Size = New System.Drawing.Size(1078, 114)
        Me.txtAnh_chi_em.TabIndex = 20
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(6, 283)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 33)
        Me.Label51.TabIndex = 230
        Me.Label51.Text = "Họ tên nghề nghiệp Anh/chị/em"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(6, 224)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(127, 21)
        Me.Label31.TabIndex = 229
        Me.Label31.Text = "Hộ khẩu TT"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(275, 194)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 23)
        Me.Label32.TabIndex = 228
        Me.Label32.Text = "Quốc tịch"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbQuoc_tich_vo_chong
        '
        Me.cmbQuoc_tich_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbQuoc_tich_vo_chong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuoc_tich_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbQuoc_tich_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.cmbQuoc_tich_vo_chong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbQuoc_tich_vo_chong.Location = New System.Drawing.Point(360, 193)
        Me.cmbQuoc_tich_vo_chong.MaxDropDownItems = 9
        Me.cmbQuoc_tich_vo_chong.MaxLength = 30
        Me.cmbQuoc_tich_vo_chong.Name = "cmbQuoc_tich_vo_chong"
        Me.cmbQuoc_tich_vo_chong.Size = New System.Drawing.Size(101, 27)
        Me.cmbQuoc_tich_vo_chong.TabIndex = 15
        '
        'txtton_giao_vo_chong
        '
        Me.txtton_giao_vo_chong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtton_giao_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtton_giao_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtton_giao_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.txtton_giao_vo_chong.Location = New System.Drawing.Point(722, 193)
        Me.txtton_giao_vo_chong.MaxLength = 30
        Me.txtton_giao_vo_chong.Name = "txtton_giao_vo_chong"
        Me.txtton_giao_vo_chong.Size = New System.Drawing.Size(497, 27)
        Me.txtton_giao_vo_chong.TabIndex = 17
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(648, 194)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(68, 23)
        Me.Label47.TabIndex = 226
        Me.Label47.Text = "Tôn giáo"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(466, 194)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(62, 23)
        Me.Label48.TabIndex = 225
        Me.Label48.Text = "Dân tộc"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDan_toc_vo_chong
        '
        Me.cmbDan_toc_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbDan_toc_vo_chong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDan_toc_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbDan_toc_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.cmbDan_toc_vo_chong.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbDan_toc_vo_chong.Location = New System.Drawing.Point(531, 193)
        Me.cmbDan_toc_vo_chong.MaxDropDownItems = 9
        Me.cmbDan_toc_vo_chong.MaxLength = 30
        Me.cmbDan_toc_vo_chong.Name = "cmbDan_toc_vo_chong"
        Me.cmbDan_toc_vo_chong.Size = New System.Drawing.Size(101, 27)
        Me.cmbDan_toc_vo_chong.TabIndex = 16
        '
        'txtHo_ten_vo_chong
        '
        Me.txtHo_ten_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_ten_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_ten_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_ten_vo_chong.Location = New System.Drawing.Point(139, 194)
        Me.txtHo_ten_vo_chong.MaxLength = 20
        Me.txtHo_ten_vo_chong.Name = "txtHo_ten_vo_chong"
        Me.txtHo_ten_vo_chong.Size = New System.Drawing.Size(134, 27)
        Me.txtHo_ten_vo_chong.TabIndex = 14
        '
        'txtHo_khau_TT_vo_chong
        '
        Me.txtHo_khau_TT_vo_chong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHo_khau_TT_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_khau_TT_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_khau_TT_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_khau_TT_vo_chong.Location = New System.Drawing.Point(138, 221)
        Me.txtHo_khau_TT_vo_chong.MaxLength = 500
        Me.txtHo_khau_TT_vo_chong.Multiline = True
        Me.txtHo_khau_TT_vo_chong.Name = "txtHo_khau_TT_vo_chong"
        Me.txtHo_khau_TT_vo_chong.Size = New System.Drawing.Size(1080, 26)
        Me.txtHo_khau_TT_vo_chong.TabIndex = 18
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(6, 247)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(127, 31)
        Me.Label49.TabIndex = 220
        Me.Label49.Text = "Hoạt động XH,CT"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHoat_dong_XHCT_vo_chong
        '
        Me.txtHoat_dong_XHCT_vo_chong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHoat_dong_XHCT_vo_chong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHoat_dong_XHCT_vo_chong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHoat_dong_XHCT_vo_chong.ForeColor = System.Drawing.Color.Navy
        Me.txtHoat_dong_XHCT_vo_chong.Location = New System.Drawing.Point(139, 251)
        Me.txtHoat_dong_XHCT_vo_chong.MaxLength = 1000
        Me.txtHoat_dong_XHCT_vo_chong.Multiline = True
        Me.txtHoat_dong_XHCT_vo_chong.Name = "txtHoat_dong_XHCT_vo_chong"
        Me.txtHoat_dong_XHCT_vo_chong.Size = New System.Drawing.Size(1080, 27)
        Me.txtHoat_dong_XHCT_vo_chong.TabIndex = 19
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(6, 197)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(136, 16)
        Me.Label50.TabIndex = 218
        Me.Label50.Text = "Họ tên vợ chồng"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(276, 138)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(84, 21)
        Me.Label37.TabIndex = 217
        Me.Label37.Text = "Hộ khẩu TT"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(275, 108)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 23)
        Me.Label38.TabIndex = 216
        Me.Label38.Text = "Quốc tịch"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbQuoc_tich_me
        '
        Me.cmbQuoc_tich_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbQuoc_tich_me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuoc_tich_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbQuoc_tich_me.ForeColor = System.Drawing.Color.Navy
        Me.cmbQuoc_tich_me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbQuoc_tich_me.Location = New System.Drawing.Point(360, 107)
        Me.cmbQuoc_tich_me.MaxDropDownItems = 9
        Me.cmbQuoc_tich_me.MaxLength = 30
        Me.cmbQuoc_tich_me.Name = "cmbQuoc_tich_me"
        Me.cmbQuoc_tich_me.Size = New System.Drawing.Size(101, 27)
        Me.cmbQuoc_tich_me.TabIndex = 8
        '
        'txtTon_giao_me
        '
        Me.txtTon_giao_me.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTon_giao_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtTon_giao_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTon_giao_me.ForeColor = System.Drawing.Color.Navy
        Me.txtTon_giao_me.Location = New System.Drawing.Point(722, 107)
        Me.txtTon_giao_me.MaxLength = 30
        Me.txtTon_giao_me.Name = "txtTon_giao_me"
        Me.txtTon_giao_me.Size = New System.Drawing.Size(497, 27)
        Me.txtTon_giao_me.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(648, 108)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 23)
        Me.Label39.TabIndex = 214
        Me.Label39.Text = "Tôn giáo"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(467, 108)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 23)
        Me.Label40.TabIndex = 213
        Me.Label40.Text = "Dân tộc"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDan_toc_me
        '
        Me.cmbDan_toc_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbDan_toc_me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDan_toc_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbDan_toc_me.ForeColor = System.Drawing.Color.Navy
        Me.cmbDan_toc_me.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbDan_toc_me.Location = New System.Drawing.Point(531, 107)
        Me.cmbDan_toc_me.MaxDropDownItems = 9
        Me.cmbDan_toc_me.MaxLength = 30
        Me.cmbDan_toc_me.Name = "cmbDan_toc_me"
        Me.cmbDan_toc_me.Size = New System.Drawing.Size(101, 27)
        Me.cmbDan_toc_me.TabIndex = 9
        '
        'txtHo_ten_me
        '
        Me.txtHo_ten_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_ten_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_ten_me.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_ten_me.Location = New System.Drawing.Point(139, 108)
        Me.txtHo_ten_me.MaxLength = 20
        Me.txtHo_ten_me.Name = "txtHo_ten_me"
        Me.txtHo_ten_me.Size = New System.Drawing.Size(134, 27)
        Me.txtHo_ten_me.TabIndex = 7
        '
        'txtHoat_dong_XHCT_me
        '
        Me.txtHoat_dong_XHCT_me.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHoat_dong_XHCT_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHoat_dong_XHCT_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHoat_dong_XHCT_me.ForeColor = System.Drawing.Color.Navy
        Me.txtHoat_dong_XHCT_me.Location = New System.Drawing.Point(139, 163)
        Me.txtHoat_dong_XHCT_me.MaxLength = 500
        Me.txtHoat_dong_XHCT_me.Multiline = True
        Me.txtHoat_dong_XHCT_me.Name = "txtHoat_dong_XHCT_me"
        Me.txtHoat_dong_XHCT_me.Size = New System.Drawing.Size(1080, 27)
        Me.txtHoat_dong_XHCT_me.TabIndex = 13
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(6, 161)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(127, 31)
        Me.Label41.TabIndex = 208
        Me.Label41.Text = "Hoạt động XH,CT"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHo_khau_TT_me
        '
        Me.txtHo_khau_TT_me.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHo_khau_TT_me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_khau_TT_me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_khau_TT_me.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_khau_TT_me.Location = New System.Drawing.Point(360, 135)
        Me.txtHo_khau_TT_me.MaxLength = 1000
        Me.txtHo_khau_TT_me.Multiline = True
        Me.txtHo_khau_TT_me.Name = "txtHo_khau_TT_me"
        Me.txtHo_khau_TT_me.Size = New System.Drawing.Size(859, 24)
        Me.txtHo_khau_TT_me.TabIndex = 12
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(6, 111)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(136, 16)
        Me.Label42.TabIndex = 206
        Me.Label42.Text = "Họ tên mẹ"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(276, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 23)
        Me.Label36.TabIndex = 205
        Me.Label36.Text = "Hộ khẩu TT"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(276, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 23)
        Me.Label43.TabIndex = 204
        Me.Label43.Text = "Quốc tịch"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbQuoc_tich_cha
        '
        Me.cmbQuoc_tich_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbQuoc_tich_cha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuoc_tich_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbQuoc_tich_cha.ForeColor = System.Drawing.Color.Navy
        Me.cmbQuoc_tich_cha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbQuoc_tich_cha.Location = New System.Drawing.Point(360, 17)
        Me.cmbQuoc_tich_cha.MaxDropDownItems = 9
        Me.cmbQuoc_tich_cha.MaxLength = 30
        Me.cmbQuoc_tich_cha.Name = "cmbQuoc_tich_cha"
        Me.cmbQuoc_tich_cha.Size = New System.Drawing.Size(101, 27)
        Me.cmbQuoc_tich_cha.TabIndex = 1
        '
        'txtTon_giao_cha
        '
        Me.txtTon_giao_cha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTon_giao_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtTon_giao_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTon_giao_cha.ForeColor = System.Drawing.Color.Navy
        Me.txtTon_giao_cha.Location = New System.Drawing.Point(722, 17)
        Me.txtTon_giao_cha.MaxLength = 30
        Me.txtTon_giao_cha.Name = "txtTon_giao_cha"
        Me.txtTon_giao_cha.Size = New System.Drawing.Size(497, 27)
        Me.txtTon_giao_cha.TabIndex = 3
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(649, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 23)
        Me.Label45.TabIndex = 202
        Me.Label45.Text = "Tôn giáo"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(467, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 23)
        Me.Label46.TabIndex = 201
        Me.Label46.Text = "Dân tộc"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDan_toc_cha
        '
        Me.cmbDan_toc_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbDan_toc_cha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDan_toc_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbDan_toc_cha.ForeColor = System.Drawing.Color.Navy
        Me.cmbDan_toc_cha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbDan_toc_cha.Location = New System.Drawing.Point(532, 17)
        Me.cmbDan_toc_cha.MaxDropDownItems = 9
        Me.cmbDan_toc_cha.MaxLength = 30
        Me.cmbDan_toc_cha.Name = "cmbDan_toc_cha"
        Me.cmbDan_toc_cha.Size = New System.Drawing.Size(101, 27)
        Me.cmbDan_toc_cha.TabIndex = 2
        '
        'txtHo_ten_cha
        '
        Me.txtHo_ten_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_ten_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_ten_cha.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_ten_cha.Location = New System.Drawing.Point(140, 18)
        Me.txtHo_ten_cha.MaxLength = 20
        Me.txtHo_ten_cha.Name = "txtHo_ten_cha"
        Me.txtHo_ten_cha.Size = New System.Drawing.Size(134, 27)
        Me.txtHo_ten_cha.TabIndex = 0
        '
        'txtHoat_dong_XHCT_cha
        '
        Me.txtHoat_dong_XHCT_cha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHoat_dong_XHCT_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHoat_dong_XHCT_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHoat_dong_XHCT_cha.ForeColor = System.Drawing.Color.Navy
        Me.txtHoat_dong_XHCT_cha.Location = New System.Drawing.Point(139, 77)
        Me.txtHoat_dong_XHCT_cha.MaxLength = 1000
        Me.txtHoat_dong_XHCT_cha.Multiline = True
        Me.txtHoat_dong_XHCT_cha.Name = "txtHoat_dong_XHCT_cha"
        Me.txtHoat_dong_XHCT_cha.Size = New System.Drawing.Size(1080, 27)
        Me.txtHoat_dong_XHCT_cha.TabIndex = 6
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(7, 76)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 22)
        Me.Label35.TabIndex = 190
        Me.Label35.Text = "Hoạt động XH,CT"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHo_khau_TT_cha
        '
        Me.txtHo_khau_TT_cha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHo_khau_TT_cha.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtHo_khau_TT_cha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHo_khau_TT_cha.ForeColor = System.Drawing.Color.Navy
        Me.txtHo_khau_TT_cha.Location = New System.Drawing.Point(360, 45)
        Me.txtHo_khau_TT_cha.MaxLength = 500
        Me.txtHo_khau_TT_cha.Multiline = True
        Me.txtHo_khau_TT_cha.Name = "txtHo_khau_TT_cha"
        Me.txtHo_khau_TT_cha.Size = New System.Drawing.Size(859, 27)
        Me.txtHo_khau_TT_cha.TabIndex = 5
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(7, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(136, 16)
        Me.Label44.TabIndex = 173
        Me.Label44.Text = "Họ tên cha"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHoc_tap
        '
        Me.tabHoc_tap.Controls.Add(Me.cmdChuyenNganh)
        Me.tabHoc_tap.Controls.Add(Me.Label1)
        Me.tabHoc_tap.Controls.Add(Me.grdViewDiem)
        Me.tabHoc_tap.Controls.Add(Me.lblSo_mon_thi_lai)
        Me.tabHoc_tap.Controls.Add(Me.Label65)
        Me.tabHoc_tap.Controls.Add(Me.lblSo_mon_cho_diem)
        Me.tabHoc_tap.Controls.Add(Me.Label67)
        Me.tabHoc_tap.Controls.Add(Me.lblXep_loai_hoc_luc)
        Me.tabHoc_tap.Controls.Add(Me.Label69)
        Me.tabHoc_tap.Controls.Add(Me.lblSo_mon_hoc_lai)
        Me.tabHoc_tap.Controls.Add(Me.Label55)
        Me.tabHoc_tap.Controls.Add(Me.lblSo_hoc_trinh_tich_luy)
        Me.tabHoc_tap.Controls.Add(Me.Label2)
        Me.tabHoc_tap.Controls.Add(Me.lblTBC_tich_luy)
        Me.tabHoc_tap.Controls.Add(Me.Label4)
        Me.tabHoc_tap.Controls.Add(Me.lblTBCHT)
        Me.tabHoc_tap.ImageIndex = 2
        Me.tabHoc_tap.Location = New System.Drawing.Point(4, 28)
        Me.tabHoc_tap.Name = "tabHoc_tap"
        Me.tabHoc_tap.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHoc_tap.Size = New System.Drawing.Size(1228, 562)
        Me.tabHoc_tap.TabIndex = 1
        Me.tabHoc_tap.Text = "Học tập"
        Me.tabHoc_tap.UseVisualStyleBackColor = True
        '
        'cmdChuyenNganh
        '
        Me.cmdChuyenNganh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdChuyenNganh.Items.AddRange(New Object() {"Bảng điểm chuyên ngành chính", "Bảng điểm chuyên ngành 2"})
        Me.cmdChuyenNganh.Location = New System.Drawing.Point(154, 73)
        Me.cmdChuyenNganh.Name = "cmdChuyenNganh"
        Me.cmdChuyenNganh.Size = New System.Drawing.Size(213, 27)
        Me.cmdChuyenNganh.TabIndex = 116
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(1, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 24)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Bảng điểm:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdViewDiem
        '
        Me.grdViewDiem.AllowUserToAddRows = False
        Me.grdViewDiem.AllowUserToDeleteRows = False
        Me.grdViewDiem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewDiem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdViewDiem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewDiem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ky_hieu, Me.Ten_mon, Me.So_hoc_trinh, Me.TBCMH1, Me.TBCMH, Me.Diem_chu})
        Me.grdViewDiem.Location = New System.Drawing.Point(3, 100)
        Me.grdViewDiem.Name = "grdViewDiem"
        Me.grdViewDiem.RowHeadersVisible = False
        Me.grdViewDiem.Size = New System.Drawing.Size(1222, 462)
        Me.grdViewDiem.TabIndex = 105
        '
        'Ky_hieu
        '
        Me.Ky_hieu.DataPropertyName = "Ky_hieu"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Ky_hieu.DefaultCellStyle = DataGridViewCellStyle1
        Me.Ky_hieu.FillWeight = 67.32655!
        Me.Ky_hieu.HeaderText = "Ký hiệu"
        Me.Ky_hieu.Name = "Ky_hieu"
        '
        'Ten_mon
        '
        Me.Ten_mon.DataPropertyName = "Ten_mon"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Ten_mon.DefaultCellStyle = DataGridViewCellStyle2
        Me.Ten_mon.FillWeight = 271.7191!
        Me.Ten_mon.HeaderText = "Tên học phần"
        Me.Ten_mon.Name = "Ten_mon"
        '
        'So_hoc_trinh
        '
        Me.So_hoc_trinh.DataPropertyName = "So_hoc_trinh"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.So_hoc_trinh.DefaultCellStyle = DataGridViewCellStyle3
        Me.So_hoc_trinh.FillWeight = 78.51758!
        Me.So_hoc_trinh.HeaderText = "Số tín chỉ"
        Me.So_hoc_trinh.Name = "So_hoc_trinh"
        '
        'TBCMH1
        '
        Me.TBCMH1.DataPropertyName = "TBCMH1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TBCMH1.DefaultCellStyle = DataGridViewCellStyle4
        Me.TBCMH1.FillWeight = 62.53429!
        Me.TBCMH1.HeaderText = "Điểm lần1"
        Me.TBCMH1.Name = "TBCMH1"
        '
        'TBCMH
        '
        Me.TBCMH.DataPropertyName = "TBCMH"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TBCMH.DefaultCellStyle = DataGridViewCellStyle5
        Me.TBCMH.FillWeight = 60.9137!
        Me.TBCMH.HeaderText = "Điểm cao nhất"
        Me.TBCMH.Name = "TBCMH"
        '
        'Diem_chu
        '
        Me.Diem_chu.DataPropertyName = "Diem_chu"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Diem_chu.DefaultCellStyle = DataGridViewCellStyle6
        Me.Diem_chu.FillWeight = 58.98875!
        Me.Diem_chu.HeaderText = "Điểm chữ"
        Me.Diem_chu.Name = "Diem_chu"
        '
        'lblSo_mon_thi_lai
        '
        Me.lblSo_mon_thi_lai.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_mon_thi_lai.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_mon_thi_lai.ForeColor = System.Drawing.Color.Brown
        Me.lblSo_mon_thi_lai.Location = New System.Drawing.Point(600, 49)
        Me.lblSo_mon_thi_lai.Name = "lblSo_mon_thi_lai"
        Me.lblSo_mon_thi_lai.Size = New System.Drawing.Size(178, 24)
        Me.lblSo_mon_thi_lai.TabIndex = 34
        Me.lblSo_mon_thi_lai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Navy
        Me.Label65.Location = New System.Drawing.Point(450, 49)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(154, 24)
        Me.Label65.TabIndex = 33
        Me.Label65.Text = "Số Học phần thi lại:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSo_mon_cho_diem
        '
        Me.lblSo_mon_cho_diem.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_mon_cho_diem.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_mon_cho_diem.ForeColor = System.Drawing.Color.Brown
        Me.lblSo_mon_cho_diem.Location = New System.Drawing.Point(600, 25)
        Me.lblSo_mon_cho_diem.Name = "lblSo_mon_cho_diem"
        Me.lblSo_mon_cho_diem.Size = New System.Drawing.Size(178, 24)
        Me.lblSo_mon_cho_diem.TabIndex = 32
        Me.lblSo_mon_cho_diem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Navy
        Me.Label67.Location = New System.Drawing.Point(450, 25)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(154, 24)
        Me.Label67.TabIndex = 31
        Me.Label67.Text = "Số Học phần chờ điểm:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblXep_loai_hoc_luc
        '
        Me.lblXep_loai_hoc_luc.BackColor = System.Drawing.Color.Transparent
        Me.lblXep_loai_hoc_luc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXep_loai_hoc_luc.ForeColor = System.Drawing.Color.Brown
        Me.lblXep_loai_hoc_luc.Location = New System.Drawing.Point(600, 1)
        Me.lblXep_loai_hoc_luc.Name = "lblXep_loai_hoc_luc"
        Me.lblXep_loai_hoc_luc.Size = New System.Drawing.Size(178, 24)
        Me.lblXep_loai_hoc_luc.TabIndex = 30
        Me.lblXep_loai_hoc_luc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Navy
        Me.Label69.Location = New System.Drawing.Point(450, 1)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(154, 24)
        Me.Label69.TabIndex = 29
        Me.Label69.Text = "Xếp hạng học lực:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSo_mon_hoc_lai
        '
        Me.lblSo_mon_hoc_lai.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_mon_hoc_lai.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_mon_hoc_lai.ForeColor = System.Drawing.Color.Brown
        Me.lblSo_mon_hoc_lai.Location = New System.Drawing.Point(154, 51)
        Me.lblSo_mon_hoc_lai.Name = "lblSo_mon_hoc_lai"
        Me.lblSo_mon_hoc_lai.Size = New System.Drawing.Size(213, 24)
        Me.lblSo_mon_hoc_lai.TabIndex = 28
        Me.lblSo_mon_hoc_lai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Navy
        Me.Label55.Location = New System.Drawing.Point(4, 51)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(154, 24)
        Me.Label55.TabIndex = 27
        Me.Label55.Text = "Số Học phần học lại:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSo_hoc_trinh_tich_luy
        '
        Me.lblSo_hoc_trinh_tich_luy.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_hoc_trinh_tich_luy.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_hoc_trinh_tich_luy.ForeColor = System.Drawing.Color.Brown
        Me.lblSo_hoc_trinh_tich_luy.Location = New System.Drawing.Point(154, 27)
        Me.lblSo_hoc_trinh_tich_luy.Name = "lblSo_hoc_trinh_tich_luy"
        Me.lblSo_hoc_trinh_tich_luy.Size = New System.Drawing.Size(213, 24)
        Me.lblSo_hoc_trinh_tich_luy.TabIndex = 26
        Me.lblSo_hoc_trinh_tich_luy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(4, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 24)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Số tín chỉ đã tích lũy:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTBC_tich_luy
        '
        Me.lblTBC_tich_luy.BackColor = System.Drawing.Color.Transparent
        Me.lblTBC_tich_luy.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTBC_tich_luy.ForeColor = System.Drawing.Color.Brown
        Me.lblTBC_tich_luy.Location = New System.Drawing.Point(154, 3)
        Me.lblTBC_tich_luy.Name = "lblTBC_tich_luy"
        Me.lblTBC_tich_luy.Size = New System.Drawing.Size(213, 24)
        Me.lblTBC_tich_luy.TabIndex = 24
        Me.lblTBC_tich_luy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(4, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 24)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "TBC tích lũy:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTBCHT
        '
        Me.lblTBCHT.BackColor = System.Drawing.Color.Transparent
        Me.lblTBCHT.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTBCHT.ForeColor = System.Drawing.Color.Brown
        Me.lblTBCHT.Location = New System.Drawing.Point(140, 166)
        Me.lblTBCHT.Name = "lblTBCHT"
        Me.lblTBCHT.Size = New System.Drawing.Size(48, 24)
        Me.lblTBCHT.TabIndex = 21
        Me.lblTBCHT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRen_luyen
        '
        Me.tabRen_luyen.Controls.Add(Me.labXep_loai)
        Me.tabRen_luyen.Controls.Add(Me.labTong_diem)
        Me.tabRen_luyen.Controls.Add(Me.Label3)
        Me.tabRen_luyen.Controls.Add(Me.Label5)
        Me.tabRen_luyen.Controls.Add(Me.labNhan_xet)
        Me.tabRen_luyen.Controls.Add(Me.grdViewKhenThuong)
        Me.tabRen_luyen.Controls.Add(Me.grdViewKyLuat)
        Me.tabRen_luyen.Controls.Add(Me.grdViewDanhHieuThiDua)
        Me.tabRen_luyen.Controls.Add(Me.grdViewRenLuyen)
        Me.tabRen_luyen.ImageIndex = 3
        Me.tabRen_luyen.Location = New System.Drawing.Point(4, 28)
        Me.tabRen_luyen.Name = "tabRen_luyen"
        Me.tabRen_luyen.Size = New System.Drawing.Size(1228, 562)
        Me.tabRen_luyen.TabIndex = 2
        Me.tabRen_luyen.Text = "Rèn luyện"
        Me.tabRen_luyen.UseVisualStyleBackColor = True
        '
        'labXep_loai
        '
        Me.labXep_loai.BackColor = System.Drawing.Color.Transparent
        Me.labXep_loai.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labXep_loai.Location = New System.Drawing.Point(318, 237)
        Me.labXep_loai.Name = "labXep_loai"
        Me.labXep_loai.Size = New System.Drawing.Size(80, 32)
        Me.labXep_loai.TabIndex = 39
        Me.labXep_loai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labTong_diem
        '
        Me.labTong_diem.BackColor = System.Drawing.Color.Transparent
        Me.labTong_diem.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTong_diem.Location = New System.Drawing.Point(126, 237)
        Me.labTong_diem.Name = "labTong_diem"
        Me.labTong_diem.Size = New System.Drawing.Size(36, 32)
        Me.labTong_diem.TabIndex = 38
        Me.labTong_diem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(166, 237)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 32)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Xếp loại RL toàn khoá:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-6, 237)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 32)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Điểm RL toàn khoá:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labNhan_xet
        '
        Me.labNhan_xet.BackColor = System.Drawing.Color.Transparent
        Me.labNhan_xet.Location = New System.Drawing.Point(402, 237)
        Me.labNhan_xet.Name = "labNhan_xet"
        Me.labNhan_xet.Size = New System.Drawing.Size(388, 32)
        Me.labNhan_xet.TabIndex = 35
        Me.labNhan_xet.Text = "Nhận xét"
        Me.labNhan_xet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdViewKhenThuong
        '
        Me.grdViewKhenThuong.AllowUserToAddRows = False
        Me.grdViewKhenThuong.AllowUserToDeleteRows = False
        Me.grdViewKhenThuong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdViewKhenThuong.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewKhenThuong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewKhenThuong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.So_qd, Me.Ngay_qd, Me.Hinh_thuc})
        Me.grdViewKhenThuong.Location = New System.Drawing.Point(3, 272)
        Me.grdViewKhenThuong.Name = "grdViewKhenThuong"
        Me.grdViewKhenThuong.RowHeadersVisible = False
        Me.grdViewKhenThuong.Size = New System.Drawing.Size(392, 286)
        Me.grdViewKhenThuong.TabIndex = 3
        '
        'So_qd
        '
        Me.So_qd.DataPropertyName = "So_qd"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.So_qd.DefaultCellStyle = DataGridViewCellStyle7
        Me.So_qd.HeaderText = "Số QĐ"
        Me.So_qd.MinimumWidth = 80
        Me.So_qd.Name = "So_qd"
        Me.So_qd.ReadOnly = True
        Me.So_qd.Width = 80
        '
        'Ngay_qd
        '
        Me.Ngay_qd.DataPropertyName = "Ngay_qd"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "dd/MM/yyyy"
        Me.Ngay_qd.DefaultCellStyle = DataGridViewCellStyle8
        Me.Ngay_qd.HeaderText = "Ngày QĐ"
        Me.Ngay_qd.MinimumWidth = 100
        Me.Ngay_qd.Name = "Ngay_qd"
        Me.Ngay_qd.ReadOnly = True
        '
        'Hinh_thuc
        '
        Me.Hinh_thuc.DataPropertyName = "Hinh_thuc"
        Me.Hinh_thuc.HeaderText = "Nội dung khen thưởng"
        Me.Hinh_thuc.MinimumWidth = 200
        Me.Hinh_thuc.Name = "Hinh_thuc"
        Me.Hinh_thuc.ReadOnly = True
        Me.Hinh_thuc.Width = 200
        '
        'grdViewKyLuat
        '
        Me.grdViewKyLuat.AllowUserToAddRows = False
        Me.grdViewKyLuat.AllowUserToDeleteRows = False
        Me.grdViewKyLuat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewKyLuat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewKyLuat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewKyLuat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.So_qd1, Me.Ngay_qd1, Me.Hanh_vi, Me.Xu_ly})
        Me.grdViewKyLuat.Location = New System.Drawing.Point(396, 272)
        Me.grdViewKyLuat.Name = "grdViewKyLuat"
        Me.grdViewKyLuat.RowHeadersVisible = False
        Me.grdViewKyLuat.Size = New System.Drawing.Size(836, 286)
        Me.grdViewKyLuat.TabIndex = 2
        '
        'So_qd1
        '
        Me.So_qd1.DataPropertyName = "So_qd"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.So_qd1.DefaultCellStyle = DataGridViewCellStyle9
        Me.So_qd1.HeaderText = "Số QĐ"
        Me.So_qd1.MinimumWidth = 80
        Me.So_qd1.Name = "So_qd1"
        Me.So_qd1.ReadOnly = True
        Me.So_qd1.Width = 80
        '
        'Ngay_qd1
        '
        Me.Ngay_qd1.DataPropertyName = "Ngay_qd"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "dd/MM/yyyy"
        Me.Ngay_qd1.DefaultCellStyle = DataGridViewCellStyle10
        Me.Ngay_qd1.HeaderText = "Ngày QĐ"
        Me.Ngay_qd1.MinimumWidth = 100
        Me.Ngay_qd1.Name = "Ngay_qd1"
        Me.Ngay_qd1.ReadOnly = True
        '
        'Hanh_vi
        '
        Me.Hanh_vi.DataPropertyName = "Hanh_vi"
        Me.Hanh_vi.HeaderText = "Hành vi"
        Me.Hanh_vi.MinimumWidth = 110
        Me.Hanh_vi.Name = "Hanh_vi"
        Me.Hanh_vi.ReadOnly = True
        Me.Hanh_vi.Width = 110
        '
        'Xu_ly
        '
        Me.Xu_ly.DataPropertyName = "Xu_ly"
        Me.Xu_ly.HeaderText = "Xử lý"
        Me.Xu_ly.MinimumWidth = 100
        Me.Xu_ly.Name = "Xu_ly"
        Me.Xu_ly.ReadOnly = True
        '
        'grdViewDanhHieuThiDua
        '
        Me.grdViewDanhHieuThiDua.AllowUserToAddRows = False
        Me.grdViewDanhHieuThiDua.AllowUserToDeleteRows = False
        Me.grdViewDanhHieuThiDua.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewDanhHieuThiDua.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewDanhHieuThiDua.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewDanhHieuThiDua.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nam_hoc_Thi_dua, Me.Hoc_ky1_thi_dua, Me.Hoc_ky2_thi_dua, Me.Ca_nam_thi_dua})
        Me.grdViewDanhHieuThiDua.Location = New System.Drawing.Point(396, 2)
        Me.grdViewDanhHieuThiDua.Name = "grdViewDanhHieuThiDua"
        Me.grdViewDanhHieuThiDua.RowHeadersVisible = False
        Me.grdViewDanhHieuThiDua.Size = New System.Drawing.Size(836, 232)
        Me.grdViewDanhHieuThiDua.TabIndex = 1
        '
        'Nam_hoc_Thi_dua
        '
        Me.Nam_hoc_Thi_dua.DataPropertyName = "Nam_hoc"
        Me.Nam_hoc_Thi_dua.HeaderText = "Năm học"
        Me.Nam_hoc_Thi_dua.MinimumWidth = 90
        Me.Nam_hoc_Thi_dua.Name = "Nam_hoc_Thi_dua"
        Me.Nam_hoc_Thi_dua.ReadOnly = True
        Me.Nam_hoc_Thi_dua.Width = 90
        '
        'Hoc_ky1_thi_dua
        '
        Me.Hoc_ky1_thi_dua.DataPropertyName = "Hoc_ky1"
        Me.Hoc_ky1_thi_dua.HeaderText = "Học kỳ 1"
        Me.Hoc_ky1_thi_dua.MinimumWidth = 100
        Me.Hoc_ky1_thi_dua.Name = "Hoc_ky1_thi_dua"
        Me.Hoc_ky1_thi_dua.ReadOnly = True
        '
        'Hoc_ky2_thi_dua
        '
        Me.Hoc_ky2_thi_dua.DataPropertyName = "Hoc_ky2"
        Me.Hoc_ky2_thi_dua.HeaderText = "Học kỳ 2"
        Me.Hoc_ky2_thi_dua.MinimumWidth = 100
        Me.Hoc_ky2_thi_dua.Name = "Hoc_ky2_thi_dua"
        Me.Hoc_ky2_thi_dua.ReadOnly = True
        '
        'Ca_nam_thi_dua
        '
        Me.Ca_nam_thi_dua.DataPropertyName = "Ca_nam"
        Me.Ca_nam_thi_dua.HeaderText = "Cả năm"
        Me.Ca_nam_thi_dua.MinimumWidth = 100
        Me.Ca_nam_thi_dua.Name = "Ca_nam_thi_dua"
        Me.Ca_nam_thi_dua.ReadOnly = True
        Me.Ca_nam_thi_dua.Visible = False
        '
        'grdViewRenLuyen
        '
        Me.grdViewRenLuyen.AllowUserToAddRows = False
        Me.grdViewRenLuyen.AllowUserToDeleteRows = False
        Me.grdViewRenLuyen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewRenLuyen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewRenLuyen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nam_hoc_ren_luyen, Me.Hoc_ky1, Me.Hoc_ky2, Me.Ca_nam, Me.XEP_LOAI_RL})
        Me.grdViewRenLuyen.Location = New System.Drawing.Point(-4, 2)
        Me.grdViewRenLuyen.Name = "grdViewRenLuyen"
        Me.grdViewRenLuyen.RowHeadersVisible = False
        Me.grdViewRenLuyen.Size = New System.Drawing.Size(399, 232)
        Me.grdViewRenLuyen.TabIndex = 0
        '
        'Nam_hoc_ren_luyen
        '
        Me.Nam_hoc_ren_luyen.DataPropertyName = "Nam_hoc"
        Me.Nam_hoc_ren_luyen.HeaderText = "Năm học"
        Me.Nam_hoc_ren_luyen.MinimumWidth = 90
        Me.Nam_hoc_ren_luyen.Name = "Nam_hoc_ren_luyen"
        Me.Nam_hoc_ren_luyen.ReadOnly = True
        Me.Nam_hoc_ren_luyen.Width = 90
        '
        'Hoc_ky1
        '
        Me.Hoc_ky1.DataPropertyName = "Hoc_ky1"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Hoc_ky1.DefaultCellStyle = DataGridViewCellStyle11
        Me.Hoc_ky1.HeaderText = "Kỳ 1"
        Me.Hoc_ky1.MinimumWidth = 60
        Me.Hoc_ky1.Name = "Hoc_ky1"
        Me.Hoc_ky1.ReadOnly = True
        Me.Hoc_ky1.Width = 60
        '
        'Hoc_ky2
        '
        Me.Hoc_ky2.DataPropertyName = "Hoc_ky2"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Hoc_ky2.DefaultCellStyle = DataGridViewCellStyle12
        Me.Hoc_ky2.HeaderText = "Kỳ 2"
        Me.Hoc_ky2.MinimumWidth = 60
        Me.Hoc_ky2.Name = "Hoc_ky2"
        Me.Hoc_ky2.ReadOnly = True
        Me.Hoc_ky2.Width = 60
        '
        'Ca_nam
        '
        Me.Ca_nam.DataPropertyName = "Ca_nam"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Ca_nam.DefaultCellStyle = DataGridViewCellStyle13
        Me.Ca_nam.HeaderText = "Cả năm"
        Me.Ca_nam.MinimumWidth = 90
        Me.Ca_nam.Name = "Ca_nam"
        Me.Ca_nam.ReadOnly = True
        Me.Ca_nam.Width = 90
        '
        'XEP_LOAI_RL
        '
        Me.XEP_LOAI_RL.DataPropertyName = "XEP_LOAI"
        Me.XEP_LOAI_RL.HeaderText = "Xếp loại"
        Me.XEP_LOAI_RL.MinimumWidth = 90
        Me.XEP_LOAI_RL.Name = "XEP_LOAI_RL"
        Me.XEP_LOAI_RL.ReadOnly = True
        Me.XEP_LOAI_RL.Width = 90
        '
        'tabTai_chinh
        '
        Me.tabTai_chinh.Controls.Add(Me.grdViewThuKhac)
        Me.tabTai_chinh.Controls.Add(Me.grdViewHocPhi)
        Me.tabTai_chinh.Controls.Add(Me.lblSo_tien_hoan_tra)
        Me.tabTai_chinh.Controls.Add(Me.Label7)
        Me.tabTai_chinh.Controls.Add(Me.lblSo_tien_giam)
        Me.tabTai_chinh.Controls.Add(Me.Label6)
        Me.tabTai_chinh.Controls.Add(Me.lblSo_tien_con_no)
        Me.tabTai_chinh.Controls.Add(Me.Label8)
        Me.tabTai_chinh.Controls.Add(Me.lblSo_tien_da_nop)
        Me.tabTai_chinh.Controls.Add(Me.Label9)
        Me.tabTai_chinh.Controls.Add(Me.lblSo_tien_phai_nop)
        Me.tabTai_chinh.Controls.Add(Me.Label10)
        Me.tabTai_chinh.Controls.Add(Me.grdViewHocBong)
        Me.tabTai_chinh.ImageIndex = 4
        Me.tabTai_chinh.Location = New System.Drawing.Point(4, 28)
        Me.tabTai_chinh.Name = "tabTai_chinh"
        Me.tabTai_chinh.Size = New System.Drawing.Size(1228, 562)
        Me.tabTai_chinh.TabIndex = 3
        Me.tabTai_chinh.Text = "Tài chính"
        Me.tabTai_chinh.UseVisualStyleBackColor = True
        '
        'grdViewThuKhac
        '
        Me.grdViewThuKhac.AllowUserToAddRows = False
        Me.grdViewThuKhac.AllowUserToDeleteRows = False
        Me.grdViewThuKhac.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewThuKhac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewThuKhac.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewThuKhac.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Hoc_ky, Me.Nam_hoc21, Me.Ten_thu_chi, Me.sotien, Me.Loai_bien_lai})
        Me.grdViewThuKhac.Location = New System.Drawing.Point(0, 325)
        Me.grdViewThuKhac.Name = "grdViewThuKhac"
        Me.grdViewThuKhac.ReadOnly = True
        Me.grdViewThuKhac.RowHeadersVisible = False
        Me.grdViewThuKhac.Size = New System.Drawing.Size(1232, 242)
        Me.grdViewThuKhac.TabIndex = 35
        '
        'Hoc_ky
        '
        Me.Hoc_ky.DataPropertyName = "Hoc_ky"
        Me.Hoc_ky.HeaderText = "Học kỳ"
        Me.Hoc_ky.MinimumWidth = 100
        Me.Hoc_ky.Name = "Hoc_ky"
        Me.Hoc_ky.ReadOnly = True
        '
        'Nam_hoc21
        '
        Me.Nam_hoc21.DataPropertyName = "Nam_hoc"
        Me.Nam_hoc21.HeaderText = "Năm học"
        Me.Nam_hoc21.MinimumWidth = 110
        Me.Nam_hoc21.Name = "Nam_hoc21"
        Me.Nam_hoc21.ReadOnly = True
        Me.Nam_hoc21.Width = 110
        '
        'Ten_thu_chi
        '
        Me.Ten_thu_chi.DataPropertyName = "Ten_thu_chi"
        Me.Ten_thu_chi.HeaderText = "Khoản thu chi"
        Me.Ten_thu_chi.MinimumWidth = 410
        Me.Ten_thu_chi.Name = "Ten_thu_chi"
        Me.Ten_thu_chi.ReadOnly = True
        Me.Ten_thu_chi.Width = 410
        '
        'sotien
        '
        Me.sotien.DataPropertyName = "So_tien"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "###,###"
        Me.sotien.DefaultCellStyle = DataGridViewCellStyle14
        Me.sotien.HeaderText = "Số tiền"
        Me.sotien.MinimumWidth = 120
        Me.sotien.Name = "sotien"
        Me.sotien.ReadOnly = True
        Me.sotien.Width = 120
        '
        'Loai_bien_lai
        '
        Me.Loai_bien_lai.DataPropertyName = "Loai_bien_lai"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Loai_bien_lai.DefaultCellStyle = DataGridViewCellStyle15
        Me.Loai_bien_lai.HeaderText = "Thu / chi"
        Me.Loai_bien_lai.MinimumWidth = 120
        Me.Loai_bien_lai.Name = "Loai_bien_lai"
        Me.Loai_bien_lai.ReadOnly = True
        Me.Loai_bien_lai.Width = 120
        '
        'grdViewHocPhi
        '
        Me.grdViewHocPhi.AllowUserToAddRows = False
        Me.grdViewHocPhi.AllowUserToDeleteRows = False
        Me.grdViewHocPhi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewHocPhi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewHocPhi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewHocPhi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Hoc_ky_1, Me.Nam_hoc12, Me.sotien_phainop, Me.sotien_hoantra, Me.So_tien_mien_giam, Me.sotien_danop, Me.tienthua})
        Me.grdViewHocPhi.Location = New System.Drawing.Point(1, 1)
        Me.grdViewHocPhi.Name = "grdViewHocPhi"
        Me.grdViewHocPhi.ReadOnly = True
        Me.grdViewHocPhi.RowHeadersVisible = False
        Me.grdViewHocPhi.Size = New System.Drawing.Size(1232, 144)
        Me.grdViewHocPhi.TabIndex = 34
        '
        'Hoc_ky_1
        '
        Me.Hoc_ky_1.DataPropertyName = "Hoc_ky"
        Me.Hoc_ky_1.HeaderText = "Học kỳ"
        Me.Hoc_ky_1.MinimumWidth = 100
        Me.Hoc_ky_1.Name = "Hoc_ky_1"
        Me.Hoc_ky_1.ReadOnly = True
        '
        'Nam_hoc12
        '
        Me.Nam_hoc12.DataPropertyName = "Nam_hoc"
        Me.Nam_hoc12.HeaderText = "Năm học"
        Me.Nam_hoc12.MinimumWidth = 110
        Me.Nam_hoc12.Name = "Nam_hoc12"
        Me.Nam_hoc12.ReadOnly = True
        Me.Nam_hoc12.Width = 110
        '
        'sotien_phainop
        '
        Me.sotien_phainop.DataPropertyName = "So_tien_nop"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "###,###"
        Me.sotien_phainop.DefaultCellStyle = DataGridViewCellStyle16
        Me.sotien_phainop.HeaderText = "Số tiền phải nộp"
        Me.sotien_phainop.MinimumWidth = 140
        Me.sotien_phainop.Name = "sotien_phainop"
        Me.sotien_phainop.ReadOnly = True
        Me.sotien_phainop.Width = 140
        '
        'sotien_hoantra
        '
        Me.sotien_hoantra.DataPropertyName = "So_tien_hoan_tra"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "###,###"
        Me.sotien_hoantra.DefaultCellStyle = DataGridViewCellStyle17
        Me.sotien_hoantra.HeaderText = "Số tiền hoàn trả"
        Me.sotien_hoantra.MinimumWidth = 140
    End Sub
End Class
