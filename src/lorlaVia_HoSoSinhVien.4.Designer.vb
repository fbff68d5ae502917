Partial Public Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_HoSoSinhVien))
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.sotien_hoantra.Name = "sotien_hoantra"
        Me.sotien_hoantra.ReadOnly = True
        Me.sotien_hoantra.Width = 140
        '
        'So_tien_mien_giam
        '
        Me.So_tien_mien_giam.DataPropertyName = "So_tien_mien_giam"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "###,###"
        Me.So_tien_mien_giam.DefaultCellStyle = DataGridViewCellStyle46
        Me.So_tien_mien_giam.HeaderText = "Số tiền giảm"
        Me.So_tien_mien_giam.MinimumWidth = 120
        Me.So_tien_mien_giam.Name = "So_tien_mien_giam"
        Me.So_tien_mien_giam.ReadOnly = True
        Me.So_tien_mien_giam.Width = 120
        '
        'sotien_danop
        '
        Me.sotien_danop.DataPropertyName = "So_tien_da_nop"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "###,###"
        Me.sotien_danop.DefaultCellStyle = DataGridViewCellStyle47
        Me.sotien_danop.HeaderText = "Số tiền đã nộp"
        Me.sotien_danop.MinimumWidth = 125
        Me.sotien_danop.Name = "sotien_danop"
        Me.sotien_danop.ReadOnly = True
        Me.sotien_danop.Width = 125
        '
        'tienthua
        '
        Me.tienthua.DataPropertyName = "So_tien_con_no"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "###,###"
        Me.tienthua.DefaultCellStyle = DataGridViewCellStyle48
        Me.tienthua.HeaderText = "Số tiền còn nợ"
        Me.tienthua.MinimumWidth = 130
        Me.tienthua.Name = "tienthua"
        Me.tienthua.ReadOnly = True
        Me.tienthua.Width = 130
        '
        'lblSo_tien_hoan_tra
        '
        Me.lblSo_tien_hoan_tra.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_tien_hoan_tra.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_tien_hoan_tra.Location = New System.Drawing.Point(550, 150)
        Me.lblSo_tien_hoan_tra.Name = "lblSo_tien_hoan_tra"
        Me.lblSo_tien_hoan_tra.Size = New System.Drawing.Size(87, 24)
        Me.lblSo_tien_hoan_tra.TabIndex = 33
        Me.lblSo_tien_hoan_tra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(485, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 24)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Hoàn trả:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSo_tien_giam
        '
        Me.lblSo_tien_giam.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_tien_giam.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_tien_giam.Location = New System.Drawing.Point(242, 150)
        Me.lblSo_tien_giam.Name = "lblSo_tien_giam"
        Me.lblSo_tien_giam.Size = New System.Drawing.Size(83, 24)
        Me.lblSo_tien_giam.TabIndex = 31
        Me.lblSo_tien_giam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(165, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 24)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Miễn giảm:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSo_tien_con_no
        '
        Me.lblSo_tien_con_no.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_tien_con_no.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_tien_con_no.Location = New System.Drawing.Point(705, 150)
        Me.lblSo_tien_con_no.Name = "lblSo_tien_con_no"
        Me.lblSo_tien_con_no.Size = New System.Drawing.Size(84, 24)
        Me.lblSo_tien_con_no.TabIndex = 29
        Me.lblSo_tien_con_no.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(645, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 24)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Còn nợ:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSo_tien_da_nop
        '
        Me.lblSo_tien_da_nop.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_tien_da_nop.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_tien_da_nop.Location = New System.Drawing.Point(394, 150)
        Me.lblSo_tien_da_nop.Name = "lblSo_tien_da_nop"
        Me.lblSo_tien_da_nop.Size = New System.Drawing.Size(83, 24)
        Me.lblSo_tien_da_nop.TabIndex = 27
        Me.lblSo_tien_da_nop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(333, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 24)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Đã nộp:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSo_tien_phai_nop
        '
        Me.lblSo_tien_phai_nop.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_tien_phai_nop.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSo_tien_phai_nop.Location = New System.Drawing.Point(78, 150)
        Me.lblSo_tien_phai_nop.Name = "lblSo_tien_phai_nop"
        Me.lblSo_tien_phai_nop.Size = New System.Drawing.Size(79, 24)
        Me.lblSo_tien_phai_nop.TabIndex = 25
        Me.lblSo_tien_phai_nop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 150)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 24)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Phải nộp:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdViewHocBong
        '
        Me.grdViewHocBong.AllowUserToAddRows = False
        Me.grdViewHocBong.AllowUserToDeleteRows = False
        Me.grdViewHocBong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewHocBong.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewHocBong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewHocBong.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nam_hoc5, Me.HB_CS_1, Me.HB_HT_1, Me.HB_CS_2, Me.HB_HT_2, Me.Tong_cong})
        Me.grdViewHocBong.Location = New System.Drawing.Point(3, 180)
        Me.grdViewHocBong.Name = "grdViewHocBong"
        Me.grdViewHocBong.ReadOnly = True
        Me.grdViewHocBong.RowHeadersVisible = False
        Me.grdViewHocBong.Size = New System.Drawing.Size(1232, 144)
        Me.grdViewHocBong.TabIndex = 0
        '
        'Nam_hoc5
        '
        Me.Nam_hoc5.DataPropertyName = "Nam_hoc"
        Me.Nam_hoc5.HeaderText = "Năm học"
        Me.Nam_hoc5.MinimumWidth = 110
        Me.Nam_hoc5.Name = "Nam_hoc5"
        Me.Nam_hoc5.ReadOnly = True
        Me.Nam_hoc5.Width = 110
        '
        'HB_CS_1
        '
        Me.HB_CS_1.DataPropertyName = "HBCS1"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "###,###"
        Me.HB_CS_1.DefaultCellStyle = DataGridViewCellStyle49
        Me.HB_CS_1.HeaderText = "Tiền HBCS kỳ1"
        Me.HB_CS_1.MinimumWidth = 130
        Me.HB_CS_1.Name = "HB_CS_1"
        Me.HB_CS_1.ReadOnly = True
        Me.HB_CS_1.Width = 130
        '
        'HB_HT_1
        '
        Me.HB_HT_1.DataPropertyName = "HBHT1"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Format = "###,###"
        Me.HB_HT_1.DefaultCellStyle = DataGridViewCellStyle50
        Me.HB_HT_1.HeaderText = "Tiền HBHT kỳ1"
        Me.HB_HT_1.MinimumWidth = 130
        Me.HB_HT_1.Name = "HB_HT_1"
        Me.HB_HT_1.ReadOnly = True
        Me.HB_HT_1.Width = 130
        '
        'HB_CS_2
        '
        Me.HB_CS_2.DataPropertyName = "HBCS2"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle51.Format = "###,###"
        Me.HB_CS_2.DefaultCellStyle = DataGridViewCellStyle51
        Me.HB_CS_2.HeaderText = "Tiền HBCS kỳ2"
        Me.HB_CS_2.MinimumWidth = 130
        Me.HB_CS_2.Name = "HB_CS_2"
        Me.HB_CS_2.ReadOnly = True
        Me.HB_CS_2.Width = 130
        '
        'HB_HT_2
        '
        Me.HB_HT_2.DataPropertyName = "HBHT2"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle52.Format = "###,###"
        Me.HB_HT_2.DefaultCellStyle = DataGridViewCellStyle52
        Me.HB_HT_2.HeaderText = "Tiền HBHT kỳ2"
        Me.HB_HT_2.MinimumWidth = 130
        Me.HB_HT_2.Name = "HB_HT_2"
        Me.HB_HT_2.ReadOnly = True
        Me.HB_HT_2.Width = 130
        '
        'Tong_cong
        '
        Me.Tong_cong.DataPropertyName = "Tong_cong"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle53.Format = "###,###"
        Me.Tong_cong.DefaultCellStyle = DataGridViewCellStyle53
        Me.Tong_cong.HeaderText = "Tổng cộng"
        Me.Tong_cong.MinimumWidth = 130
        Me.Tong_cong.Name = "Tong_cong"
        Me.Tong_cong.ReadOnly = True
        Me.Tong_cong.Width = 130
        '
        'tabKhac
        '
        Me.tabKhac.Controls.Add(Me.grdViewNoiNgoaiTru)
        Me.tabKhac.Controls.Add(Me.grdViewHoatDongDoanThe)
        Me.tabKhac.Controls.Add(Me.grdViewGiayToNop)
        Me.tabKhac.Controls.Add(Me.grdViewCanBoLop)
        Me.tabKhac.ImageIndex = 5
        Me.tabKhac.Location = New System.Drawing.Point(4, 28)
        Me.tabKhac.Name = "tabKhac"
        Me.tabKhac.Size = New System.Drawing.Size(1228, 562)
        Me.tabKhac.TabIndex = 4
        Me.tabKhac.Text = "Hoạt động khác"
        Me.tabKhac.UseVisualStyleBackColor = True
        '
        'grdViewNoiNgoaiTru
        '
        Me.grdViewNoiNgoaiTru.AllowUserToAddRows = False
        Me.grdViewNoiNgoaiTru.AllowUserToDeleteRows = False
        Me.grdViewNoiNgoaiTru.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewNoiNgoaiTru.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewNoiNgoaiTru.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewNoiNgoaiTru.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tu_ngay, Me.Den_ngay, Me.Noi_o})
        Me.grdViewNoiNgoaiTru.Location = New System.Drawing.Point(3, 339)
        Me.grdViewNoiNgoaiTru.Name = "grdViewNoiNgoaiTru"
        Me.grdViewNoiNgoaiTru.ReadOnly = True
        Me.grdViewNoiNgoaiTru.RowHeadersVisible = False
        Me.grdViewNoiNgoaiTru.Size = New System.Drawing.Size(1222, 220)
        Me.grdViewNoiNgoaiTru.TabIndex = 3
        '
        'Tu_ngay
        '
        Me.Tu_ngay.DataPropertyName = "Tu_ngay"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.Format = "dd/MM/yyyy"
        Me.Tu_ngay.DefaultCellStyle = DataGridViewCellStyle54
        Me.Tu_ngay.HeaderText = "Từ ngày"
        Me.Tu_ngay.MinimumWidth = 100
        Me.Tu_ngay.Name = "Tu_ngay"
        Me.Tu_ngay.ReadOnly = True
        '
        'Den_ngay
        '
        Me.Den_ngay.DataPropertyName = "Den_ngay"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.Format = "dd/MM/yyyy"
        Me.Den_ngay.DefaultCellStyle = DataGridViewCellStyle55
        Me.Den_ngay.HeaderText = "Đến ngày"
        Me.Den_ngay.MinimumWidth = 100
        Me.Den_ngay.Name = "Den_ngay"
        Me.Den_ngay.ReadOnly = True
        '
        'Noi_o
        '
        Me.Noi_o.DataPropertyName = "Noi_o"
        Me.Noi_o.HeaderText = "Nơi ở"
        Me.Noi_o.MinimumWidth = 560
        Me.Noi_o.Name = "Noi_o"
        Me.Noi_o.ReadOnly = True
        Me.Noi_o.Width = 560
        '
        'grdViewHoatDongDoanThe
        '
        Me.grdViewHoatDongDoanThe.AllowUserToAddRows = False
        Me.grdViewHoatDongDoanThe.AllowUserToDeleteRows = False
        Me.grdViewHoatDongDoanThe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewHoatDongDoanThe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewHoatDongDoanThe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewHoatDongDoanThe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ngay_thang, Me.Noi_dung, Me.ket_qua, Me.Diem_thuong})
        Me.grdViewHoatDongDoanThe.Location = New System.Drawing.Point(3, 165)
        Me.grdViewHoatDongDoanThe.Name = "grdViewHoatDongDoanThe"
        Me.grdViewHoatDongDoanThe.ReadOnly = True
        Me.grdViewHoatDongDoanThe.RowHeadersVisible = False
        Me.grdViewHoatDongDoanThe.Size = New System.Drawing.Size(1222, 168)
        Me.grdViewHoatDongDoanThe.TabIndex = 2
        '
        'ngay_thang
        '
        Me.ngay_thang.DataPropertyName = "ngay_thang"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.Format = "dd/MM/yyyy"
        Me.ngay_thang.DefaultCellStyle = DataGridViewCellStyle56
        Me.ngay_thang.HeaderText = "Ngày tháng"
        Me.ngay_thang.MinimumWidth = 110
        Me.ngay_thang.Name = "ngay_thang"
        Me.ngay_thang.ReadOnly = True
        Me.ngay_thang.Width = 110
        '
        'Noi_dung
        '
        Me.Noi_dung.DataPropertyName = "Noi_dung"
        Me.Noi_dung.HeaderText = "Nội dung"
        Me.Noi_dung.MinimumWidth = 400
        Me.Noi_dung.Name = "Noi_dung"
        Me.Noi_dung.ReadOnly = True
        Me.Noi_dung.Width = 400
        '
        'ket_qua
        '
        Me.ket_qua.DataPropertyName = "ket_qua"
        Me.ket_qua.HeaderText = "Kết quả"
        Me.ket_qua.MinimumWidth = 120
        Me.ket_qua.Name = "ket_qua"
        Me.ket_qua.ReadOnly = True
        Me.ket_qua.Width = 120
        '
        'Diem_thuong
        '
        Me.Diem_thuong.DataPropertyName = "Diem_thuong"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Diem_thuong.DefaultCellStyle = DataGridViewCellStyle57
        Me.Diem_thuong.HeaderText = "Điểm thưởng"
        Me.Diem_thuong.MinimumWidth = 130
        Me.Diem_thuong.Name = "Diem_thuong"
        Me.Diem_thuong.ReadOnly = True
        Me.Diem_thuong.Width = 130
        '
        'grdViewGiayToNop
        '
        Me.grdViewGiayToNop.AllowUserToAddRows = False
        Me.grdViewGiayToNop.AllowUserToDeleteRows = False
        Me.grdViewGiayToNop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewGiayToNop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewGiayToNop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewGiayToNop.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ten_giay_to, Me.Ghi_chu})
        Me.grdViewGiayToNop.Location = New System.Drawing.Point(395, 3)
        Me.grdViewGiayToNop.Name = "grdViewGiayToNop"
        Me.grdViewGiayToNop.ReadOnly = True
        Me.grdViewGiayToNop.RowHeadersVisible = False
        Me.grdViewGiayToNop.Size = New System.Drawing.Size(830, 156)
        Me.grdViewGiayToNop.TabIndex = 1
        '
        'Ten_giay_to
        '
        Me.Ten_giay_to.DataPropertyName = "Ten_giay_to"
        Me.Ten_giay_to.HeaderText = "Tên giấy tờ"
        Me.Ten_giay_to.MinimumWidth = 210
        Me.Ten_giay_to.Name = "Ten_giay_to"
        Me.Ten_giay_to.ReadOnly = True
        Me.Ten_giay_to.Width = 210
        '
        'Ghi_chu
        '
        Me.Ghi_chu.DataPropertyName = "Ghi_chu_nop"
        Me.Ghi_chu.HeaderText = "Ghi chú nộp"
        Me.Ghi_chu.MinimumWidth = 130
        Me.Ghi_chu.Name = "Ghi_chu"
        Me.Ghi_chu.ReadOnly = True
        Me.Ghi_chu.Width = 130
        '
        'grdViewCanBoLop
        '
        Me.grdViewCanBoLop.AllowUserToAddRows = False
        Me.grdViewCanBoLop.AllowUserToDeleteRows = False
        Me.grdViewCanBoLop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewCanBoLop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewCanBoLop.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Chuc_danh, Me.Chuc_danh_kiem, Me.nam_bat_dau, Me.nam_ket_thuc})
        Me.grdViewCanBoLop.Location = New System.Drawing.Point(3, 3)
        Me.grdViewCanBoLop.Name = "grdViewCanBoLop"
        Me.grdViewCanBoLop.ReadOnly = True
        Me.grdViewCanBoLop.RowHeadersVisible = False
        Me.grdViewCanBoLop.Size = New System.Drawing.Size(386, 156)
        Me.grdViewCanBoLop.TabIndex = 0
        '
        'Chuc_danh
        '
        Me.Chuc_danh.DataPropertyName = "Chuc_danh"
        Me.Chuc_danh.HeaderText = "Chức danh"
        Me.Chuc_danh.MinimumWidth = 105
        Me.Chuc_danh.Name = "Chuc_danh"
        Me.Chuc_danh.ReadOnly = True
        Me.Chuc_danh.Width = 105
        '
        'Chuc_danh_kiem
        '
        Me.Chuc_danh_kiem.DataPropertyName = "Chuc_danh_kiem"
        Me.Chuc_danh_kiem.HeaderText = "CD Kiêm"
        Me.Chuc_danh_kiem.MinimumWidth = 90
        Me.Chuc_danh_kiem.Name = "Chuc_danh_kiem"
        Me.Chuc_danh_kiem.ReadOnly = True
        Me.Chuc_danh_kiem.Width = 90
        '
        'nam_bat_dau
        '
        Me.nam_bat_dau.DataPropertyName = "nam_bat_dau"
        Me.nam_bat_dau.HeaderText = "Năm đầu"
        Me.nam_bat_dau.MinimumWidth = 95
        Me.nam_bat_dau.Name = "nam_bat_dau"
        Me.nam_bat_dau.ReadOnly = True
        Me.nam_bat_dau.Width = 95
        '
        'nam_ket_thuc
        '
        Me.nam_ket_thuc.DataPropertyName = "nam_ket_thuc"
        Me.nam_ket_thuc.HeaderText = "Năm cuối"
        Me.nam_ket_thuc.MinimumWidth = 95
        Me.nam_ket_thuc.Name = "nam_ket_thuc"
        Me.nam_ket_thuc.ReadOnly = True
        Me.nam_ket_thuc.Width = 95
        '
        'TabTotNghiep
        '
        Me.TabTotNghiep.Controls.Add(Me.GroupBox9)
        Me.TabTotNghiep.ImageIndex = 4
        Me.TabTotNghiep.Location = New System.Drawing.Point(4, 28)
        Me.TabTotNghiep.Name = "TabTotNghiep"
        Me.TabTotNghiep.Size = New System.Drawing.Size(1228, 562)
        Me.TabTotNghiep.TabIndex = 6
        Me.TabTotNghiep.Text = "Thông tin tốt nghiệp"
        Me.TabTotNghiep.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.Label163)
        Me.GroupBox9.Controls.Add(Me.cmbID_noi_lam_viec)
        Me.GroupBox9.Controls.Add(Me.txtMuc_thu_nhap_thang)
        Me.GroupBox9.Controls.Add(Me.Label161)
        Me.GroupBox9.Controls.Add(Me.Label156)
        Me.GroupBox9.Controls.Add(Me.cmbID_tinh_chat_cong_viec)
        Me.GroupBox9.Controls.Add(Me.Label155)
        Me.GroupBox9.Controls.Add(Me.cmbID_co_quan_lam_viec)
        Me.GroupBox9.Controls.Add(Me.txtFax)
        Me.GroupBox9.Controls.Add(Me.Label160)
        Me.GroupBox9.Controls.Add(Me.Label159)
        Me.GroupBox9.Controls.Add(Me.txtDi_dong)
        Me.GroupBox9.Controls.Add(Me.Label157)
        Me.GroupBox9.Controls.Add(Me.txtDia_chi_day_du)
        Me.GroupBox9.Controls.Add(Me.txtSo_dien_thoai)
        Me.GroupBox9.Controls.Add(Me.Label158)
        Me.GroupBox9.Controls.Add(Me.Label162)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox9.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1225, 551)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Thông tin tốt nghiệp"
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(1, 425)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(321, 23)
        Me.Label163.TabIndex = 212
        Me.Label163.Text = "Nơi làm việc"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_noi_lam_viec
        '
        Me.cmbID_noi_lam_viec.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_noi_lam_viec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_noi_lam_viec.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_noi_lam_viec.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_noi_lam_viec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_noi_lam_viec.Items.AddRange(New Object() {"Thành thị", "Nông thôn"})
        Me.cmbID_noi_lam_viec.Location = New System.Drawing.Point(329, 424)
        Me.cmbID_noi_lam_viec.MaxDropDownItems = 9
        Me.cmbID_noi_lam_viec.MaxLength = 30
        Me.cmbID_noi_lam_viec.Name = "cmbID_noi_lam_viec"
        Me.cmbID_noi_lam_viec.Size = New System.Drawing.Size(442, 27)
        Me.cmbID_noi_lam_viec.TabIndex = 8
        '
        'txtMuc_thu_nhap_thang
        '
        Me.txtMuc_thu_nhap_thang.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtMuc_thu_nhap_thang.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtMuc_thu_nhap_thang.ForeColor = System.Drawing.Color.Navy
        Me.txtMuc_thu_nhap_thang.Location = New System.Drawing.Point(328, 389)
        Me.txtMuc_thu_nhap_thang.MaxLength = 100
        Me.txtMuc_thu_nhap_thang.Name = "txtMuc_thu_nhap_thang"
        Me.txtMuc_thu_nhap_thang.Size = New System.Drawing.Size(220, 27)
        Me.txtMuc_thu_nhap_thang.TabIndex = 7
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(119, 392)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(233, 19)
        Me.Label161.TabIndex = 210
        Me.Label161.Text = "Mức thu nhập bình quân tháng"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(1, 355)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(321, 23)
        Me.Label156.TabIndex = 208
        Me.Label156.Text = "Tính chất công việc so với chuyên ngành đào tạo"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbID_tinh_chat_cong_viec
        '
        Me.cmbID_tinh_chat_cong_viec.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_tinh_chat_cong_viec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_tinh_chat_cong_viec.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_tinh_chat_cong_viec.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_tinh_chat_cong_viec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_tinh_chat_cong_viec.Items.AddRange(New Object() {"Đúng ngành đào tạo", "Gần với ngành đào tạo", "Trái ngành đào tạo"})
        Me.cmbID_tinh_chat_cong_viec.Location = New System.Drawing.Point(329, 354)
        Me.cmbID_tinh_chat_cong_viec.MaxDropDownItems = 9
        Me.cmbID_tinh_chat_cong_viec.MaxLength = 30
        Me.cmbID_tinh_chat_cong_viec.Name = "cmbID_tinh_chat_cong_viec"
        Me.cmbID_tinh_chat_cong_viec.Size = New System.Drawing.Size(442, 27)
        Me.cmbID_tinh_chat_cong_viec.TabIndex = 6
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(3, 320)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(321, 23)
        Me.Label155.TabIndex = 206
        Me.Label155.Text = "Làm việc trong thành phần kinh tế"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_co_quan_lam_viec
        '
        Me.cmbID_co_quan_lam_viec.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_co_quan_lam_viec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_co_quan_lam_viec.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_co_quan_lam_viec.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_co_quan_lam_viec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_co_quan_lam_viec.Items.AddRange(New Object() {"Cơ quan / doanh nghiệp nhà nước", "Doanh nghiệp tư nhân, cổ phần, TNHH", "Hợp tác xã", "Kinh tế hộ gia đình / cá thể", "Tổ chức nước ngoài (liên doanh, 100% vốn nước ngoài, tổ chức NN)"})
        Me.cmbID_co_quan_lam_viec.Location = New System.Drawing.Point(331, 319)
        Me.cmbID_co_quan_lam_viec.MaxDropDownItems = 9
        Me.cmbID_co_quan_lam_viec.MaxLength = 30
        Me.cmbID_co_quan_lam_viec.Name = "cmbID_co_quan_lam_viec"
        Me.cmbID_co_quan_lam_viec.Size = New System.Drawing.Size(442, 27)
        Me.cmbID_co_quan_lam_viec.TabIndex = 5
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtFax.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Location = New System.Drawing.Point(331, 222)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(442, 27)
        Me.txtFax.TabIndex = 3
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(293, 225)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(35, 19)
        Me.Label160.TabIndex = 197
        Me.Label160.Text = "Fax"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(282, 256)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(49, 19)
        Me.Label159.TabIndex = 195
        Me.Label159.Text = "Email"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDi_dong
        '
        Me.txtDi_dong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDi_dong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDi_dong.ForeColor = System.Drawing.Color.Navy
        Me.txtDi_dong.Location = New System.Drawing.Point(331, 191)
        Me.txtDi_dong.MaxLength = 50
        Me.txtDi_dong.Name = "txtDi_dong"
        Me.txtDi_dong.Size = New System.Drawing.Size(442, 27)
        Me.txtDi_dong.TabIndex = 2
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(182, 194)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(166, 19)
        Me.Label157.TabIndex = 193
        Me.Label157.Text = "Số điện thoại di động"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDia_chi_day_du
        '
        Me.txtDia_chi_day_du.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDia_chi_day_du.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDia_chi_day_du.ForeColor = System.Drawing.Color.Navy
        Me.txtDia_chi_day_du.Location = New System.Drawing.Point(140, 30)
        Me.txtDia_chi_day_du.MaxLength = 300
        Me.txtDia_chi_day_du.Multiline = True
        Me.txtDia_chi_day_du.Name = "txtDia_chi_day_du"
        Me.txtDia_chi_day_du.Size = New System.Drawing.Size(637, 95)
        Me.txtDia_chi_day_du.TabIndex = 0
        '
        'txtSo_dien_thoai
        '
        Me.txtSo_dien_thoai.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSo_dien_thoai.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSo_dien_thoai.ForeColor = System.Drawing.Color.Navy
        Me.txtSo_dien_thoai.Location = New System.Drawing.Point(331, 160)
        Me.txtSo_dien_thoai.MaxLength = 50
        Me.txtSo_dien_thoai.Name = "txtSo_dien_thoai"
        Me.txtSo_dien_thoai.Size = New System.Drawing.Size(442, 27)
        Me.txtSo_dien_thoai.TabIndex = 1
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(77, 163)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(287, 19)
        Me.Label158.TabIndex = 180
        Me.Label158.Text = "Số điện thoại liên hệ (ghi cả mã vùng)"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(36, 47)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(118, 19)
        Me.Label162.TabIndex = 173
        Me.Label162.Text = "Địa chỉ đầy đủ"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabQuaTrinhVaoRa
        '
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.cmdXoa_ESSQD)
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.cmdAdd_ChuyenTruong)
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.cmdChuyenLop)
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.cmdAdd_HocTiep)
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.cmdAdd_NgungHoc)
        Me.tabQuaTrinhVaoRa.Controls.Add(Me.grvQuaTrinhVaora)
        Me.tabQuaTrinhVaoRa.ImageIndex = 6
        Me.tabQuaTrinhVaoRa.Location = New System.Drawing.Point(4, 28)
        Me.tabQuaTrinhVaoRa.Name = "tabQuaTrinhVaoRa"
        Me.tabQuaTrinhVaoRa.Padding = New System.Windows.Forms.Padding(3)
        Me.tabQuaTrinhVaoRa.Size = New System.Drawing.Size(1228, 562)
        Me.tabQuaTrinhVaoRa.TabIndex = 7
        Me.tabQuaTrinhVaoRa.Text = "Quá trình vào ra"
        Me.tabQuaTrinhVaoRa.UseVisualStyleBackColor = True
        '
        'cmdXoa_ESSQD
        '
        Me.cmdXoa_ESSQD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdXoa_ESSQD.Enabled = False
        Me.cmdXoa_ESSQD.ImageIndex = 4
        Me.cmdXoa_ESSQD.ImageList = Me.ImgMain
        Me.cmdXoa_ESSQD.Location = New System.Drawing.Point(1111, 337)
        Me.cmdXoa_ESSQD.Name = "cmdXoa_ESSQD"
        Me.cmdXoa_ESSQD.Size = New System.Drawing.Size(107, 31)
        Me.cmdXoa_ESSQD.TabIndex = 162
        Me.cmdXoa_ESSQD.Text = "Xóa Quyết định"
        Me.cmdXoa_ESSQD.Visible = False
        '
        'ImgMain
        '
        Me.ImgMain.ImageStream = CType(resources.GetObject("ImgMain.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImgMain.Images.SetKeyName(0, "Add.png")
        Me.ImgMain.Images.SetKeyName(1, "Back.png")
        Me.ImgMain.Images.SetKeyName(2, "Bar Chart.png")
        Me.ImgMain.Images.SetKeyName(3, "Comment.png")
        Me.ImgMain.Images.SetKeyName(4, "Delete.png")
        Me.ImgMain.Images.SetKeyName(5, "Email.png")
        Me.ImgMain.Images.SetKeyName(6, "excel.ico")
        Me.ImgMain.Images.SetKeyName(7, "Exit.png")
        Me.ImgMain.Images.SetKeyName(8, "Info.png")
        Me.ImgMain.Images.SetKeyName(9, "Line Chart.png")
        Me.ImgMain.Images.SetKeyName(10, "Load.png")
        Me.ImgMain.Images.SetKeyName(11, "Loading.png")
        Me.ImgMain.Images.SetKeyName(12, "Modify.png")
        Me.ImgMain.Images.SetKeyName(13, "Next.png")
        Me.ImgMain.Images.SetKeyName(14, "Picture.png")
        Me.ImgMain.Images.SetKeyName(15, "Pie Chart.png")
        Me.ImgMain.Images.SetKeyName(16, "Print.png")
        Me.ImgMain.Images.SetKeyName(17, "Profile.png")
        Me.ImgMain.Images.SetKeyName(18, "Save.png")
        Me.ImgMain.Images.SetKeyName(19, "Search.png")
        Me.ImgMain.Images.SetKeyName(20, "Warning.png")
        Me.ImgMain.Images.SetKeyName(21, "word.ico")
        Me.ImgMain.Images.SetKeyName(22, "1665.ico")
        Me.ImgMain.Images.SetKeyName(23, "1669.ico")
        '
        'cmdAdd_ChuyenTruong
        '
        Me.cmdAdd_ChuyenTruong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd_ChuyenTruong.Enabled = False
        Me.cmdAdd_ChuyenTruong.ImageIndex = 0
        Me.cmdAdd_ChuyenTruong.ImageList = Me.ImgMain
        Me.cmdAdd_ChuyenTruong.Location = New System.Drawing.Point(1000, 337)
        Me.cmdAdd_ChuyenTruong.Name = "cmdAdd_ChuyenTruong"
        Me.cmdAdd_ChuyenTruong.Size = New System.Drawing.Size(107, 31)
        Me.cmdAdd_ChuyenTruong.TabIndex = 161
        Me.cmdAdd_ChuyenTruong.Text = "Chuyển trường"
        Me.cmdAdd_ChuyenTruong.Visible = False
        '
        'cmdChuyenLop
        '
        Me.cmdChuyenLop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChuyenLop.Enabled = False
        Me.cmdChuyenLop.ImageIndex = 0
        Me.cmdChuyenLop.ImageList = Me.ImgMain
        Me.cmdChuyenLop.Location = New System.Drawing.Point(887, 337)
        Me.cmdChuyenLop.Name = "cmdChuyenLop"
        Me.cmdChuyenLop.Size = New System.Drawing.Size(107, 31)
        Me.cmdChuyenLop.TabIndex = 160
        Me.cmdChuyenLop.Text = "Chuyển lớp"
        Me.cmdChuyenLop.Visible = False
        '
        'cmdAdd_HocTiep
        '
        Me.cmdAdd_HocTiep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd_HocTiep.Enabled = False
        Me.cmdAdd_HocTiep.ImageIndex = 0
        Me.cmdAdd_HocTiep.ImageList = Me.ImgMain
        Me.cmdAdd_HocTiep.Location = New System.Drawing.Point(774, 337)
        Me.cmdAdd_HocTiep.Name = "cmdAdd_HocTiep"
        Me.cmdAdd_HocTiep.Size = New System.Drawing.Size(107, 31)
        Me.cmdAdd_HocTiep.TabIndex = 159
        Me.cmdAdd_HocTiep.Text = "Xét học tiếp"
        Me.cmdAdd_HocTiep.Visible = False
        '
        'cmdAdd_NgungHoc
        '
        Me.cmdAdd_NgungHoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd_NgungHoc.Enabled = False
        Me.cmdAdd_NgungHoc.ImageIndex = 0
        Me.cmdAdd_NgungHoc.ImageList = Me.ImgMain
        Me.cmdAdd_NgungHoc.Location = New System.Drawing.Point(661, 337)
        Me.cmdAdd_NgungHoc.Name = "cmdAdd_NgungHoc"
        Me.cmdAdd_NgungHoc.Size = New System.Drawing.Size(107, 31)
        Me.cmdAdd_NgungHoc.TabIndex = 158
        Me.cmdAdd_NgungHoc.Text = "Nhập thôi học"
        Me.cmdAdd_NgungHoc.Visible = False
        '
        'grvQuaTrinhVaora
        '
        Me.grvQuaTrinhVaora.AllowUserToAddRows = False
        Me.grvQuaTrinhVaora.AllowUserToDeleteRows = False
        Me.grvQuaTrinhVaora.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grvQuaTrinhVaora.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grvQuaTrinhVaora.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grvQuaTrinhVaora.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNam_nhap_hoc, Me.colHoc_ky, Me.colNam_hoc, Me.col_So_qd, Me.colNgay_Qd, Me.col_Ly_do_vao_ra, Me.colTen_qd, Me.colTen_lop, Me.colLop_moi, Me.Loai_qd, Me.ID_lop_cu, Me.ID_lop_moi, Me.ID_ly_do_ra, Me.ID_qd, Me.ID_sv})
        Me.grvQuaTrinhVaora.Location = New System.Drawing.Point(6, 3)
        Me.grvQuaTrinhVaora.Name = "grvQuaTrinhVaora"
        Me.grvQuaTrinhVaora.RowHeadersVisible = False
        Me.grvQuaTrinhVaora.Size = New System.Drawing.Size(1216, 394)
        Me.grvQuaTrinhVaora.TabIndex = 4
        '
        'colNam_nhap_hoc
        '
        Me.colNam_nhap_hoc.DataPropertyName = "Nam_nhap_hoc"
        Me.colNam_nhap_hoc.HeaderText = "Năm nhập học"
        Me.colNam_nhap_hoc.Name = "colNam_nhap_hoc"
        Me.colNam_nhap_hoc.Width = 200
        '
        'colHoc_ky
        '
        Me.colHoc_ky.DataPropertyName = "Hoc_ky"
        Me.colHoc_ky.HeaderText = "Học kỳ"
        Me.colHoc_ky.Name = "colHoc_ky"
        '
        'colNam_hoc
        '
        Me.colNam_hoc.DataPropertyName = "Nam_hoc"
        Me.colNam_hoc.HeaderText = "Năm học"
        Me.colNam_hoc.Name = "colNam_hoc"
        '
        'col_So_qd
        '
        Me.col_So_qd.DataPropertyName = "So_qd"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col_So_qd.DefaultCellStyle = DataGridViewCellStyle58
        Me.col_So_qd.HeaderText = "Số QĐ"
        Me.col_So_qd.MinimumWidth = 80
        Me.col_So_qd.Name = "col_So_qd"
        Me.col_So_qd.ReadOnly = True
        Me.col_So_qd.Width = 80
        '
        'colNgay_Qd
        '
        Me.colNgay_Qd.DataPropertyName = "Ngay_qd"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.Format = "dd/MM/yyyy"
        Me.colNgay_Qd.DefaultCellStyle = DataGridViewCellStyle59
        Me.colNgay_Qd.HeaderText = "Ngày QĐ"
        Me.colNgay_Qd.MinimumWidth = 100
        Me.colNgay_Qd.Name = "colNgay_Qd"
        Me.colNgay_Qd.ReadOnly = True
        '
        'col_Ly_do_vao_ra
        '
        Me.col_Ly_do_vao_ra.DataPropertyName = "Ten_ly_do_ra"
        Me.col_Ly_do_vao_ra.HeaderText = "Lý do vào ra"
        Me.col_Ly_do_vao_ra.MinimumWidth = 200
        Me.col_Ly_do_vao_ra.Name = "col_Ly_do_vao_ra"
        Me.col_Ly_do_vao_ra.ReadOnly = True
        Me.col_Ly_do_vao_ra.Width = 250
        '
        'colTen_qd
        '
        Me.colTen_qd.DataPropertyName = "Ten_qd"
        Me.colTen_qd.HeaderText = "Quyết định"
        Me.colTen_qd.Name = "colTen_qd"
        Me.colTen_qd.Width = 200
        '
        'colTen_lop
        '
        Me.colTen_lop.DataPropertyName = "Ten_lop"
        Me.colTen_lop.HeaderText = "Lớp cũ"
        Me.colTen_lop.Name = "colTen_lop"
        '
        'colLop_moi
        '
        Me.colLop_moi.DataPropertyName = "Lop_moi"
        Me.colLop_moi.HeaderText = "Lớp mới"
        Me.colLop_moi.Name = "colLop_moi"
        '
        'Loai_qd
        '
        Me.Loai_qd.DataPropertyName = "Loai_qd"
        Me.Loai_qd.HeaderText = "Loai_qd"
        Me.Loai_qd.Name = "Loai_qd"
        Me.Loai_qd.Visible = False
        '
        'ID_lop_cu
        '
        Me.ID_lop_cu.DataPropertyName = "ID_lop_cu"
        Me.ID_lop_cu.HeaderText = "ID_lop_cu"
        Me.ID_lop_cu.Name = "ID_lop_cu"
        Me.ID_lop_cu.Visible = False
        '
        'ID_lop_moi
        '
        Me.ID_lop_moi.DataPropertyName = "ID_lop_moi"
        Me.ID_lop_moi.HeaderText = "ID_lop_moi"
        Me.ID_lop_moi.Name = "ID_lop_moi"
        Me.ID_lop_moi.Visible = False
        '
        'ID_ly_do_ra
        '
        Me.ID_ly_do_ra.DataPropertyName = "ID_ly_do_ra"
        Me.ID_ly_do_ra.HeaderText = "ID_ly_do_ra"
        Me.ID_ly_do_ra.Name = "ID_ly_do_ra"
        Me.ID_ly_do_ra.Visible = False
        '
        'ID_qd
        '
        Me.ID_qd.DataPropertyName = "ID_qd"
        Me.ID_qd.HeaderText = "ID_qd"
        Me.ID_qd.Name = "ID_qd"
        Me.ID_qd.Visible = False
        '
        'ID_sv
        '
        Me.ID_sv.DataPropertyName = "ID_sv"
        Me.ID_sv.HeaderText = "ID_sv"
        Me.ID_sv.Name = "ID_sv"
        Me.ID_sv.Visible = False
        '
        'txtPhuong
        '
        Me.txtPhuong.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtPhuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPhuong.ForeColor = System.Drawing.Color.Navy
        Me.txtPhuong.Location = New System.Drawing.Point(99, 617)
        Me.txtPhuong.MaxLength = 30
        Me.txtPhuong.Name = "txtPhuong"
        Me.txtPhuong.Size = New System.Drawing.Size(119, 27)
        Me.txtPhuong.TabIndex = 17
        Me.txtPhuong.Visible = False
        '
        'txtQue_quan
        '
        Me.txtQue_quan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQue_quan.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtQue_quan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtQue_quan.ForeColor = System.Drawing.Color.Navy
        Me.txtQue_quan.Location = New System.Drawing.Point(224, 621)
        Me.txtQue_quan.MaxLength = 50
        Me.txtQue_quan.Name = "txtQue_quan"
        Me.txtQue_quan.Size = New System.Drawing.Size(221, 27)
        Me.txtQue_quan.TabIndex = 5
        Me.txtQue_quan.Visible = False
        '
        'lblQue_quan
        '
        Me.lblQue_quan.BackColor = System.Drawing.Color.Transparent
        Me.lblQue_quan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblQue_quan.ForeColor = System.Drawing.Color.Black
        Me.lblQue_quan.Location = New System.Drawing.Point(195, 623)
        Me.lblQue_quan.Name = "lblQue_quan"
        Me.lblQue_quan.Size = New System.Drawing.Size(106, 23)
        Me.lblQue_quan.TabIndex = 150
        Me.lblQue_quan.Text = "Quê quán"
        Me.lblQue_quan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQue_quan.Visible = False
        '
        'lblXa_phuong
        '
        Me.lblXa_phuong.BackColor = System.Drawing.Color.Transparent
        Me.lblXa_phuong.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblXa_phuong.ForeColor = System.Drawing.Color.Black
        Me.lblXa_phuong.Location = New System.Drawing.Point(13, 618)
        Me.lblXa_phuong.Name = "lblXa_phuong"
        Me.lblXa_phuong.Size = New System.Drawing.Size(105, 23)
        Me.lblXa_phuong.TabIndex = 173
        Me.lblXa_phuong.Text = "Xã/Phường"
        Me.lblXa_phuong.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblXa_phuong.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Brown
        Me.Label56.Location = New System.Drawing.Point(154, 51)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(72, 24)
        Me.Label56.TabIndex = 28
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Navy
        Me.Label57.Location = New System.Drawing.Point(4, 51)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(154, 24)
        Me.Label57.TabIndex = 27
        Me.Label57.Text = "Số Học phần học lại:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Brown
        Me.Label58.Location = New System.Drawing.Point(154, 27)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(72, 24)
        Me.Label58.TabIndex = 26
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Navy
        Me.Label59.Location = New System.Drawing.Point(4, 27)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(154, 24)
        Me.Label59.TabIndex = 25
        Me.Label59.Text = "Số tín chỉ đã tích lũy:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Brown
        Me.Label60.Location = New System.Drawing.Point(154, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(72, 24)
        Me.Label60.TabIndex = 24
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Navy
        Me.Label61.Location = New System.Drawing.Point(4, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(154, 24)
        Me.Label61.TabIndex = 23
        Me.Label61.Text = "TBC tích lũy:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Brown
        Me.Label62.Location = New System.Drawing.Point(372, 166)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(180, 24)
        Me.Label62.TabIndex = 22
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Brown
        Me.Label63.Location = New System.Drawing.Point(140, 166)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(48, 24)
        Me.Label63.TabIndex = 21
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.DateTimePicker2)
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.Label80)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.ComboBox5)
        Me.TabPage1.Controls.Add(Me.TextBox10)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.TextBox12)
        Me.TabPage1.Controls.Add(Me.TextBox13)
        Me.TabPage1.Controls.Add(Me.TextBox14)
        Me.TabPage1.Controls.Add(Me.TextBox15)
        Me.TabPage1.Controls.Add(Me.TextBox16)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.DateTimePicker3)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.Label86)
        Me.TabPage1.Controls.Add(Me.Label87)
        Me.TabPage1.Controls.Add(Me.Label88)
        Me.TabPage1.Controls.Add(Me.Label89)
        Me.TabPage1.Controls.Add(Me.Label90)
        Me.TabPage1.Controls.Add(Me.Label91)
        Me.TabPage1.Controls.Add(Me.Label92)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.Label94)
        Me.TabPage1.Controls.Add(Me.Label95)
        Me.TabPage1.Controls.Add(Me.Label96)
        Me.TabPage1.Controls.Add(Me.ComboBox6)
        Me.TabPage1.Controls.Add(Me.ComboBox7)
        Me.TabPage1.Controls.Add(Me.ComboBox8)
        Me.TabPage1.Controls.Add(Me.ComboBox9)
        Me.TabPage1.Controls.Add(Me.ComboBox10)
        Me.TabPage1.Controls.Add(Me.RadioButton1)
        Me.TabPage1.Controls.Add(Me.RadioButton2)
        Me.TabPage1.Controls.Add(Me.Label97)
        Me.TabPage1.Controls.Add(Me.TextBox17)
        Me.TabPage1.Controls.Add(Me.Label98)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(784, 512)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Lý lịch"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.Navy
        Me.TextBox1.Location = New System.Drawing.Point(674, 70)
        Me.TextBox1.MaxLength = 30
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(104, 27)
        Me.TextBox1.TabIndex = 7
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(596, 70)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(57, 23)
        Me.Label54.TabIndex = 236
        Me.Label54.Text = "CMND"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.DateTimePicker1.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(488, 128)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(104, 27)
        Me.DateTimePicker1.TabIndex = 12
        Me.DateTimePicker1.Value = New Date(2011, 6, 20, 0, 0, 0, 0)
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Navy
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox1.Location = New System.Drawing.Point(186, 127)
        Me.ComboBox1.MaxDropDownItems = 9
        Me.ComboBox1.MaxLength = 30
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(190, 27)
        Me.ComboBox1.TabIndex = 11
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.ComboBox2)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.Label71)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.TextBox7)
        Me.GroupBox5.Controls.Add(Me.Label72)
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.GroupBox5.Controls.Add(Me.TextBox9)
        Me.GroupBox5.Controls.Add(Me.Label74)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 387)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(788, 119)
        Me.GroupBox5.TabIndex = 232
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Thông tin tuyển sinh"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox2.ForeColor = System.Drawing.Color.Navy
        Me.TextBox2.Location = New System.Drawing.Point(488, 82)
        Me.TextBox2.MaxLength = 5
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(67, 27)
        Me.TextBox2.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(376, 82)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(175, 23)
    End Sub


End Class
