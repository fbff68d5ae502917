Partial Class frmGoiNhapHoc_New
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoiNhapHoc_New))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.dtpNgay_nhap_hoc = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNguoi_tiep_nhan = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbIn_phieu = New System.Windows.Forms.CheckBox()
        Me.rb_1Phieu = New System.Windows.Forms.RadioButton()
        Me.rb_2Phieu = New System.Windows.Forms.RadioButton()
        Me.grcDanhSachSinhVien = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachSinhVien = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSBD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaSV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGioi_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_he = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNganh_tuyen_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_dt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_gioi_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNam_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSV_ngoai_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiem4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTong_diem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDa_nhap_truong = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDang_ky_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColLop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_nhap_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserName_tiep_nhan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButton_CapNhat = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemGridLookUpEdit_StuHe = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cbChon_tat_ca = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTen_he = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboTrinh_do = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboNganh = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboKhoa_hoc = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboLop_hoc = New System.Windows.Forms.ComboBox()
        Me.grbGioiTinh = New System.Windows.Forms.GroupBox()
        Me.rbNam = New System.Windows.Forms.RadioButton()
        Me.rbNu = New System.Windows.Forms.RadioButton()
        Me.grcGiayTo = New DevExpress.XtraGrid.GridControl()
        Me.grvGiayTo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenGiayTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBan_chinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBan_sao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGhi_chu_nop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_giay_to = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSo_luong = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhai_nop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdDelete_SV = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint2 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cbChon_tat_ca_Giay_to = New System.Windows.Forms.CheckBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cbDK_lop = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboHien_thi_theo = New System.Windows.Forms.ComboBox()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSV_toi_da = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSV_Nhap_lop = New System.Windows.Forms.TextBox()
        Me.cbSV_ngoai_tinh = New System.Windows.Forms.CheckBox()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.cmdPrint_TheoKy = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint_TheoKhoiKT = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAdd_HP = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdRemove_HP = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAdd_CT = New DevExpress.XtraBars.BarButtonItem()
        Me.btnThuong = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGianThu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDacBiet = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnTH_TheoNguoiThu = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnInTH = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTinChi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnGiayBaoTrungTuyen_HeSongBang = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnGiayBaoTrungTuyen_TrungCap = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtn_InGiayCamKet = New DevExpress.XtraBars.BarButtonItem()
        Me.cmbNam_nhap_hoc = New System.Windows.Forms.ComboBox()
        Me.cmdPrint3 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd_Danh_sach_nhap_truong = New DevExpress.XtraEditors.SimpleButton()
        Me.DropDownButton2 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnXemLog = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grcDanhSachSinhVien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachSinhVien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButton_CapNhat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit_StuHe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbGioiTinh.SuspendLayout()
        CType(Me.grcGiayTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvGiayTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpNgay_nhap_hoc
        '
        Me.dtpNgay_nhap_hoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgay_nhap_hoc.Location = New System.Drawing.Point(458, 11)
        Me.dtpNgay_nhap_hoc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpNgay_nhap_hoc.Name = "dtpNgay_nhap_hoc"
        Me.dtpNgay_nhap_hoc.ShowCheckBox = True
        Me.dtpNgay_nhap_hoc.Size = New System.Drawing.Size(127, 23)
        Me.dtpNgay_nhap_hoc.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(342, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ngày nhập học:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(134, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Năm nhập học:"
        '
        'txtNguoi_tiep_nhan
        '
        Me.txtNguoi_tiep_nhan.Location = New System.Drawing.Point(710, 11)
        Me.txtNguoi_tiep_nhan.Name = "txtNguoi_tiep_nhan"
        Me.txtNguoi_tiep_nhan.Size = New System.Drawing.Size(146, 23)
        Me.txtNguoi_tiep_nhan.TabIndex = 3
        Me.txtNguoi_tiep_nhan.Text = "Trần Thị Hoa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(590, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Người tiếp nhận:"
        '
        'cbIn_phieu
        '
        Me.cbIn_phieu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbIn_phieu.AutoSize = True
        Me.cbIn_phieu.Location = New System.Drawing.Point(936, 14)
        Me.cbIn_phieu.Name = "cbIn_phieu"
        Me.cbIn_phieu.Size = New System.Drawing.Size(116, 20)
        Me.cbIn_phieu.TabIndex = 4
        Me.cbIn_phieu.Text = "In phiếu khi lưu"
        Me.cbIn_phieu.UseVisualStyleBackColor = True
        '
        'rb_1Phieu
        '
        Me.rb_1Phieu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_1Phieu.AutoSize = True
        Me.rb_1Phieu.Location = New System.Drawing.Point(1058, 1)
        Me.rb_1Phieu.Name = "rb_1Phieu"
        Me.rb_1Phieu.Size = New System.Drawing.Size(83, 20)
        Me.rb_1Phieu.TabIndex = 5
        Me.rb_1Phieu.Text = "In 1 phiếu"
        Me.rb_1Phieu.UseVisualStyleBackColor = True
        '
        'rb_2Phieu
        '
        Me.rb_2Phieu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_2Phieu.AutoSize = True
        Me.rb_2Phieu.Checked = True
        Me.rb_2Phieu.Location = New System.Drawing.Point(1058, 22)
        Me.rb_2Phieu.Name = "rb_2Phieu"
        Me.rb_2Phieu.Size = New System.Drawing.Size(83, 20)
        Me.rb_2Phieu.TabIndex = 5
        Me.rb_2Phieu.TabStop = True
        Me.rb_2Phieu.Text = "In 2 phiếu"
        Me.rb_2Phieu.UseVisualStyleBackColor = True
        '
        'grcDanhSachSinhVien
        '
        Me.grcDanhSachSinhVien.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachSinhVien.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grcDanhSachSinhVien.Location = New System.Drawing.Point(3, 50)
        Me.grcDanhSachSinhVien.MainView = Me.grvDanhSachSinhVien
        Me.grcDanhSachSinhVien.Name = "grcDanhSachSinhVien"
        Me.grcDanhSachSinhVien.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButton_CapNhat, Me.RepositoryItemGridLookUpEdit_StuHe})
        Me.grcDanhSachSinhVien.Size = New System.Drawing.Size(1252, 188)
        Me.grcDanhSachSinhVien.TabIndex = 6
        Me.grcDanhSachSinhVien.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachSinhVien})
        '
        'grvDanhSachSinhVien
        '
        Me.grvDanhSachSinhVien.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colSBD, Me.colMaSV, Me.colHo_ten, Me.colGioi_tinh, Me.colNgay_sinh, Me.colTen_tinh, Me.colTen_he, Me.colNganh_tuyen_sinh, Me.GridColumn4, Me.colDiem1, Me.colDiem2, Me.colDiem3, Me.colTen_lop, Me.colTen_dt, Me.colId_gioi_tinh, Me.colId_lop, Me.colNam_hoc, Me.colSV_ngoai_tinh, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.colDiem4, Me.colTong_diem, Me.colDa_nhap_truong, Me.colDang_ky_hoc, Me.GridColumn6, Me.ColLop, Me.colNgay_nhap_hoc, Me.colUserName_tiep_nhan, Me.GridColumn5, Me.GridColumn7})
        Me.grvDanhSachSinhVien.GridControl = Me.grcDanhSachSinhVien
        Me.grvDanhSachSinhVien.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.grvDanhSachSinhVien.Name = "grvDanhSachSinhVien"
        Me.grvDanhSachSinhVien.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDanhSachSinhVien.OptionsSelection.MultiSelect = True
        Me.grvDanhSachSinhVien.OptionsView.ColumnAutoWidth = False
        Me.grvDanhSachSinhVien.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachSinhVien.OptionsView.ShowGroupPanel = False
        Me.grvDanhSachSinhVien.OptionsView.ShowViewCaption = True
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        Me.colChon.Width = 38
        '
        'colSBD
        '
        Me.colSBD.Caption = "Mã hồ sơ"
        Me.colSBD.FieldName = "Ma_ho_so"
        Me.colSBD.Name = "colSBD"
        Me.colSBD.OptionsColumn.AllowEdit = False
        Me.colSBD.Visible = True
        Me.colSBD.VisibleIndex = 1
        Me.colSBD.Width = 80
        '
        'colMaSV
        '
        Me.colMaSV.Caption = "Mã SV"
        Me.colMaSV.FieldName = "Ma_sv"
        Me.colMaSV.Name = "colMaSV"
        Me.colMaSV.OptionsColumn.AllowEdit = False
        Me.colMaSV.Width = 79
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.OptionsColumn.AllowEdit = False
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 2
        Me.colHo_ten.Width = 200
        '
        'colGioi_tinh
        '
        Me.colGioi_tinh.Caption = "Giới tính"
        Me.colGioi_tinh.FieldName = "Gioi_tinh"
        Me.colGioi_tinh.Name = "colGioi_tinh"
        Me.colGioi_tinh.OptionsColumn.AllowEdit = False
        Me.colGioi_tinh.Width = 47
        '
        'colNgay_sinh
        '
        Me.colNgay_sinh.Caption = "Ngày sinh"
        Me.colNgay_sinh.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colNgay_sinh.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNgay_sinh.FieldName = "Ngay_sinh"
        Me.colNgay_sinh.Name = "colNgay_sinh"
        Me.colNgay_sinh.OptionsColumn.AllowEdit = False
        Me.colNgay_sinh.Visible = True
        Me.colNgay_sinh.VisibleIndex = 3
        Me.colNgay_sinh.Width = 100
        '
        'colTen_tinh
        '
        Me.colTen_tinh.Caption = "Tên tỉnh"
        Me.colTen_tinh.FieldName = "Ten_tinh"
        Me.colTen_tinh.Name = "colTen_tinh"
        Me.colTen_tinh.OptionsColumn.AllowEdit = False
        Me.colTen_tinh.Visible = True
        Me.colTen_tinh.VisibleIndex = 4
        Me.colTen_tinh.Width = 100
        '
        'colTen_he
        '
        Me.colTen_he.Caption = "Tên hệ"
        Me.colTen_he.FieldName = "Ten_he"
        Me.colTen_he.Name = "colTen_he"
        Me.colTen_he.OptionsColumn.AllowEdit = False
        Me.colTen_he.Visible = True
        Me.colTen_he.VisibleIndex = 5
        Me.colTen_he.Width = 100
        '
        'colNganh_tuyen_sinh
        '
        Me.colNganh_tuyen_sinh.Caption = "Ngành TS"
        Me.colNganh_tuyen_sinh.FieldName = "Nganh_tuyen_sinh"
        Me.colNganh_tuyen_sinh.Name = "colNganh_tuyen_sinh"
        Me.colNganh_tuyen_sinh.OptionsColumn.AllowEdit = False
        Me.colNganh_tuyen_sinh.Visible = True
        Me.colNganh_tuyen_sinh.VisibleIndex = 6
        Me.colNganh_tuyen_sinh.Width = 150
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Số điện thoại"
        Me.GridColumn4.FieldName = "Dienthoai_canhan"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 7
        Me.GridColumn4.Width = 100
        '
        'colDiem1
        '
        Me.colDiem1.Caption = "Điểm M1"
        Me.colDiem1.FieldName = "Diem1"
        Me.colDiem1.Name = "colDiem1"
        Me.colDiem1.Width = 67
        '
        'colDiem2
        '
        Me.colDiem2.Caption = "Điêm M2"
        Me.colDiem2.FieldName = "Diem2"
        Me.colDiem2.Name = "colDiem2"
        Me.colDiem2.Width = 67
        '
        'colDiem3
        '
        Me.colDiem3.Caption = "Điểm M3"
        Me.colDiem3.FieldName = "Diem3"
        Me.colDiem3.Name = "colDiem3"
        Me.colDiem3.Width = 67
        '
        'colTen_lop
        '
        Me.colTen_lop.Caption = "Tên lớp"
        Me.colTen_lop.FieldName = "Ten_lop"
        Me.colTen_lop.Name = "colTen_lop"
        Me.colTen_lop.OptionsColumn.AllowEdit = False
        Me.colTen_lop.Width = 58
        '
        'colTen_dt
        '
        Me.colTen_dt.Caption = "Đối tượng"
        Me.colTen_dt.FieldName = "Ten_dt"
        Me.colTen_dt.Name = "colTen_dt"
        Me.colTen_dt.Width = 76
        '
        'colId_gioi_tinh
        '
        Me.colId_gioi_tinh.FieldName = "Id_gioi_tinh"
        Me.colId_gioi_tinh.Name = "colId_gioi_tinh"
        Me.colId_gioi_tinh.OptionsColumn.AllowEdit = False
        '
        'colId_lop
        '
        Me.colId_lop.FieldName = "Id_lop"
        Me.colId_lop.Name = "colId_lop"
        Me.colId_lop.OptionsColumn.AllowEdit = False
        '
        'colNam_hoc
        '
        Me.colNam_hoc.Caption = "Năm học"
        Me.colNam_hoc.FieldName = "Nam_nhap_hoc"
        Me.colNam_hoc.Name = "colNam_hoc"
        Me.colNam_hoc.OptionsColumn.AllowEdit = False
        Me.colNam_hoc.Width = 132
        '
        'colSV_ngoai_tinh
        '
        Me.colSV_ngoai_tinh.Caption = "SV ngoại tỉnh"
        Me.colSV_ngoai_tinh.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSV_ngoai_tinh.FieldName = "SV_ngoai_tinh"
        Me.colSV_ngoai_tinh.Name = "colSV_ngoai_tinh"
        Me.colSV_ngoai_tinh.OptionsColumn.AllowEdit = False
        Me.colSV_ngoai_tinh.Width = 98
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "ID_he"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Số tiền"
        Me.GridColumn2.FieldName = "So_tien"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Khoa_hoc"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'colDiem4
        '
        Me.colDiem4.Caption = "Điểm thưởng"
        Me.colDiem4.FieldName = "Diem4"
        Me.colDiem4.Name = "colDiem4"
        Me.colDiem4.Width = 68
        '
        'colTong_diem
        '
        Me.colTong_diem.Caption = "Tổng điểm"
        Me.colTong_diem.FieldName = "Tong_diem"
        Me.colTong_diem.Name = "colTong_diem"
        Me.colTong_diem.OptionsColumn.AllowEdit = False
        Me.colTong_diem.Width = 62
        '
        'colDa_nhap_truong
        '
        Me.colDa_nhap_truong.Caption = "Đã nhập trường"
        Me.colDa_nhap_truong.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDa_nhap_truong.FieldName = "Da_nhap_truong"
        Me.colDa_nhap_truong.Name = "colDa_nhap_truong"
        Me.colDa_nhap_truong.OptionsColumn.AllowEdit = False
        Me.colDa_nhap_truong.Visible = True
        Me.colDa_nhap_truong.VisibleIndex = 8
        Me.colDa_nhap_truong.Width = 120
        '
        'colDang_ky_hoc
        '
        Me.colDang_ky_hoc.Caption = "Đã phân lớp"
        Me.colDang_ky_hoc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDang_ky_hoc.FieldName = "Da_phan_lop"
        Me.colDang_ky_hoc.Name = "colDang_ky_hoc"
        Me.colDang_ky_hoc.OptionsColumn.AllowEdit = False
        Me.colDang_ky_hoc.Visible = True
        Me.colDang_ky_hoc.VisibleIndex = 9
        Me.colDang_ky_hoc.Width = 90
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Đã nộp tiền"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "Da_nop_tien"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 10
        Me.GridColumn6.Width = 90
        '
        'ColLop
        '
        Me.ColLop.Caption = "Lớp"
        Me.ColLop.FieldName = "Ten_lop"
        Me.ColLop.Name = "ColLop"
        Me.ColLop.Visible = True
        Me.ColLop.VisibleIndex = 11
        Me.ColLop.Width = 150
        '
        'colNgay_nhap_hoc
        '
        Me.colNgay_nhap_hoc.Caption = "Ngày nhập học"
        Me.colNgay_nhap_hoc.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.colNgay_nhap_hoc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNgay_nhap_hoc.FieldName = "Ngay_nhap_hoc_S"
        Me.colNgay_nhap_hoc.Name = "colNgay_nhap_hoc"
        Me.colNgay_nhap_hoc.OptionsColumn.AllowEdit = False
        Me.colNgay_nhap_hoc.Visible = True
        Me.colNgay_nhap_hoc.VisibleIndex = 12
        Me.colNgay_nhap_hoc.Width = 112
        '
        'colUserName_tiep_nhan
        '
        Me.colUserName_tiep_nhan.Caption = "Người tiếp nhận"
        Me.colUserName_tiep_nhan.FieldName = "UserName_tiep_nhan"
        Me.colUserName_tiep_nhan.Name = "colUserName_tiep_nhan"
        Me.colUserName_tiep_nhan.OptionsColumn.AllowEdit = False
        Me.colUserName_tiep_nhan.Visible = True
        Me.colUserName_tiep_nhan.VisibleIndex = 13
        Me.colUserName_tiep_nhan.Width = 150
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Id tỉnh NS"
        Me.GridColumn5.FieldName = "Id_tinh"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Trường THPT"
        Me.GridColumn7.FieldName = "TruongTHPT"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'RepositoryItemButton_CapNhat
        '
        Me.RepositoryItemButton_CapNhat.AutoHeight = False
        Me.RepositoryItemButton_CapNhat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("RepositoryItemButton_CapNhat.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Cập nhật", Nothing, Nothing, True)})
        Me.RepositoryItemButton_CapNhat.Name = "RepositoryItemButton_CapNhat"
        '
        'RepositoryItemGridLookUpEdit_StuHe
        '
        Me.RepositoryItemGridLookUpEdit_StuHe.AutoHeight = False
        Me.RepositoryItemGridLookUpEdit_StuHe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemGridLookUpEdit_StuHe.Name = "RepositoryItemGridLookUpEdit_StuHe"
        Me.RepositoryItemGridLookUpEdit_StuHe.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'cbChon_tat_ca
        '
        Me.cbChon_tat_ca.AutoSize = True
        Me.cbChon_tat_ca.Location = New System.Drawing.Point(8, 14)
        Me.cbChon_tat_ca.Name = "cbChon_tat_ca"
        Me.cbChon_tat_ca.Size = New System.Drawing.Size(92, 20)
        Me.cbChon_tat_ca.TabIndex = 4
        Me.cbChon_tat_ca.Text = "Chọn tất cả"
        Me.cbChon_tat_ca.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(112, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Hệ nhập học:"
        '
        'cboTen_he
        '
        Me.cboTen_he.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTen_he.FormattingEnabled = True
        Me.cboTen_he.Location = New System.Drawing.Point(206, 243)
        Me.cboTen_he.Name = "cboTen_he"
        Me.cboTen_he.Size = New System.Drawing.Size(194, 24)
        Me.cboTen_he.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(138, 282)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Trình độ:"
        '
        'cboTrinh_do
        '
        Me.cboTrinh_do.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrinh_do.FormattingEnabled = True
        Me.cboTrinh_do.Items.AddRange(New Object() {"Tốt nghiệp THPT", "Chưa tốt nghiệp THPT", "Tốt nghiệp THCS"})
        Me.cboTrinh_do.Location = New System.Drawing.Point(206, 279)
        Me.cboTrinh_do.Name = "cboTrinh_do"
        Me.cboTrinh_do.Size = New System.Drawing.Size(194, 24)
        Me.cboTrinh_do.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(406, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Ngành/nghề:"
        '
        'cboNganh
        '
        Me.cboNganh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNganh.FormattingEnabled = True
        Me.cboNganh.Location = New System.Drawing.Point(501, 243)
        Me.cboNganh.Name = "cboNganh"
        Me.cboNganh.Size = New System.Drawing.Size(354, 24)
        Me.cboNganh.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(420, 282)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Khóa học:"
        '
        'cboKhoa_hoc
        '
        Me.cboKhoa_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKhoa_hoc.FormattingEnabled = True
        Me.cboKhoa_hoc.Location = New System.Drawing.Point(501, 275)
        Me.cboKhoa_hoc.Name = "cboKhoa_hoc"
        Me.cboKhoa_hoc.Size = New System.Drawing.Size(84, 24)
        Me.cboKhoa_hoc.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(600, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Lớp học:"
        '
        'cboLop_hoc
        '
        Me.cboLop_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLop_hoc.FormattingEnabled = True
        Me.cboLop_hoc.Location = New System.Drawing.Point(670, 275)
        Me.cboLop_hoc.Name = "cboLop_hoc"
        Me.cboLop_hoc.Size = New System.Drawing.Size(119, 24)
        Me.cboLop_hoc.TabIndex = 2
        '
        'grbGioiTinh
        '
        Me.grbGioiTinh.Controls.Add(Me.rbNam)
        Me.grbGioiTinh.Controls.Add(Me.rbNu)
        Me.grbGioiTinh.Location = New System.Drawing.Point(862, 246)
        Me.grbGioiTinh.Name = "grbGioiTinh"
        Me.grbGioiTinh.Size = New System.Drawing.Size(122, 50)
        Me.grbGioiTinh.TabIndex = 250
        Me.grbGioiTinh.TabStop = False
        Me.grbGioiTinh.Text = "Chọn giới tính"
        Me.grbGioiTinh.Visible = False
        '
        'rbNam
        '
        Me.rbNam.AutoSize = True
        Me.rbNam.Checked = True
        Me.rbNam.Location = New System.Drawing.Point(10, 23)
        Me.rbNam.Name = "rbNam"
        Me.rbNam.Size = New System.Drawing.Size(53, 20)
        Me.rbNam.TabIndex = 248
        Me.rbNam.TabStop = True
        Me.rbNam.Text = "Nam"
        Me.rbNam.UseVisualStyleBackColor = True
        '
        'rbNu
        '
        Me.rbNu.AutoSize = True
        Me.rbNu.Location = New System.Drawing.Point(65, 23)
        Me.rbNu.Name = "rbNu"
        Me.rbNu.Size = New System.Drawing.Size(44, 20)
        Me.rbNu.TabIndex = 248
        Me.rbNu.Text = "Nữ"
        Me.rbNu.UseVisualStyleBackColor = True
        '
        'grcGiayTo
        '
        Me.grcGiayTo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcGiayTo.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grcGiayTo.Location = New System.Drawing.Point(3, 306)
        Me.grcGiayTo.MainView = Me.grvGiayTo
        Me.grcGiayTo.Name = "grcGiayTo"
        Me.grcGiayTo.Size = New System.Drawing.Size(1252, 157)
        Me.grcGiayTo.TabIndex = 6
        Me.grcGiayTo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvGiayTo})
        '
        'grvGiayTo
        '
        Me.grvGiayTo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon1, Me.colTenGiayTo, Me.colBan_chinh, Me.colBan_sao, Me.colGhi_chu_nop, Me.colId_giay_to, Me.colSo_luong, Me.colPhai_nop})
        Me.grvGiayTo.GridControl = Me.grcGiayTo
        Me.grvGiayTo.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.grvGiayTo.Name = "grvGiayTo"
        Me.grvGiayTo.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvGiayTo.OptionsSelection.MultiSelect = True
        Me.grvGiayTo.OptionsView.ColumnAutoWidth = False
        Me.grvGiayTo.OptionsView.ShowAutoFilterRow = True
        Me.grvGiayTo.OptionsView.ShowGroupPanel = False
        Me.grvGiayTo.OptionsView.ShowViewCaption = True
        Me.grvGiayTo.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'colChon1
        '
        Me.colChon1.Caption = "Chọn"
        Me.colChon1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon1.FieldName = "Chon"
        Me.colChon1.Name = "colChon1"
        Me.colChon1.Visible = True
        Me.colChon1.VisibleIndex = 0
        Me.colChon1.Width = 68
        '
        'colTenGiayTo
        '
        Me.colTenGiayTo.Caption = "Tên giấy tờ"
        Me.colTenGiayTo.FieldName = "Ten_giay_to"
        Me.colTenGiayTo.Name = "colTenGiayTo"
        Me.colTenGiayTo.Visible = True
        Me.colTenGiayTo.VisibleIndex = 1
        Me.colTenGiayTo.Width = 700
        '
        'colBan_chinh
        '
        Me.colBan_chinh.Caption = "Bản chính"
        Me.colBan_chinh.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBan_chinh.FieldName = "Ban_chinh"
        Me.colBan_chinh.Name = "colBan_chinh"
        Me.colBan_chinh.Width = 76
        '
        'colBan_sao
        '
        Me.colBan_sao.Caption = "Bản sao"
        Me.colBan_sao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBan_sao.FieldName = "Ban_sao"
        Me.colBan_sao.Name = "colBan_sao"
        Me.colBan_sao.Width = 77
        '
        'colGhi_chu_nop
        '
        Me.colGhi_chu_nop.Caption = "Ghi chú nộp"
        Me.colGhi_chu_nop.FieldName = "Ghi_chu_nop"
        Me.colGhi_chu_nop.Name = "colGhi_chu_nop"
        Me.colGhi_chu_nop.Visible = True
        Me.colGhi_chu_nop.VisibleIndex = 3
        Me.colGhi_chu_nop.Width = 700
        '
        'colId_giay_to
        '
        Me.colId_giay_to.Caption = "GridColumn6"
        Me.colId_giay_to.FieldName = "Id_giay_to"
        Me.colId_giay_to.Name = "colId_giay_to"
        '
        'colSo_luong
        '
        Me.colSo_luong.Caption = "Số lượng"
        Me.colSo_luong.FieldName = "So_luong"
        Me.colSo_luong.Name = "colSo_luong"
        Me.colSo_luong.Width = 117
        '
        'colPhai_nop
        '
        Me.colPhai_nop.Caption = "Loại giấy tờ"
        Me.colPhai_nop.FieldName = "Phai_nop"
        Me.colPhai_nop.Name = "colPhai_nop"
        Me.colPhai_nop.Visible = True
        Me.colPhai_nop.VisibleIndex = 2
        Me.colPhai_nop.Width = 150
        '
        'cmdDelete_SV
        '
        Me.cmdDelete_SV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete_SV.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete_SV.Appearance.Options.UseFont = True
        Me.cmdDelete_SV.Image = My.Resources.Resources.Delete
        Me.cmdDelete_SV.ImageIndex = 4
        Me.cmdDelete_SV.Location = New System.Drawing.Point(429, 466)
        Me.cmdDelete_SV.Name = "cmdDelete_SV"
        Me.cmdDelete_SV.Size = New System.Drawing.Size(76, 24)
        Me.cmdDelete_SV.TabIndex = 253
        Me.cmdDelete_SV.Text = "Xóa hồ sơ"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Image = My.Resources.Resources.Cancel
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.Location = New System.Drawing.Point(336, 466)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(92, 24)
        Me.cmdDelete.TabIndex = 255
        Me.cmdDelete.Text = "Hủy đăng ký"
        '
        'cmdPrint2
        '
        Me.cmdPrint2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint2.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint2.Appearance.Options.UseFont = True
        Me.cmdPrint2.Image = My.Resources.Resources.Print
        Me.cmdPrint2.ImageIndex = 16
        Me.cmdPrint2.Location = New System.Drawing.Point(850, 464)
        Me.cmdPrint2.Name = "cmdPrint2"
        Me.cmdPrint2.Size = New System.Drawing.Size(103, 24)
        ToolTipTitleItem1.Text = "In danh sách gọi nhập học"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.cmdPrint2.SuperTip = SuperToolTip1
        Me.cmdPrint2.TabIndex = 257
        Me.cmdPrint2.Text = "In danh sách NH"
        '
        'cmdPrint1
        '
        Me.cmdPrint1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint1.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint1.Appearance.Options.UseFont = True
        Me.cmdPrint1.Image = My.Resources.Resources.Print
        Me.cmdPrint1.ImageIndex = 16
        Me.cmdPrint1.Location = New System.Drawing.Point(756, 465)
        Me.cmdPrint1.Name = "cmdPrint1"
        Me.cmdPrint1.Size = New System.Drawing.Size(88, 24)
        ToolTipTitleItem2.Text = "In phiếu nhập học"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.cmdPrint1.SuperTip = SuperToolTip2
        Me.cmdPrint1.TabIndex = 252
        Me.cmdPrint1.Text = "In phiếu NH"
        Me.cmdPrint1.ToolTipTitle = "In phiếu nhập học"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Appearance.Options.UseFont = True
        Me.cmdRefresh.Image = My.Resources.Resources.ChuyenLop
        Me.cmdRefresh.ImageIndex = 15
        Me.cmdRefresh.Location = New System.Drawing.Point(2, 465)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(68, 24)
        Me.cmdRefresh.TabIndex = 258
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.Image = My.Resources.Resources.Add
        Me.cmdAdd.ImageIndex = 0
        Me.cmdAdd.Location = New System.Drawing.Point(135, 465)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(102, 24)
        Me.cmdAdd.TabIndex = 259
        Me.cmdAdd.Text = "Thêm đăng ký"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.Image = My.Resources.Resources.Save
        Me.cmdSave.ImageIndex = 10
        Me.cmdSave.Location = New System.Drawing.Point(74, 465)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(55, 24)
        Me.cmdSave.TabIndex = 256
        Me.cmdSave.Text = "Lưu"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.Image = My.Resources.Resources.Close
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.Location = New System.Drawing.Point(1191, 464)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 24)
        Me.cmdClose.TabIndex = 251
        Me.cmdClose.Text = "Thoát"
        '
        'cbChon_tat_ca_Giay_to
        '
        Me.cbChon_tat_ca_Giay_to.AutoSize = True
        Me.cbChon_tat_ca_Giay_to.Location = New System.Drawing.Point(11, 279)
        Me.cbChon_tat_ca_Giay_to.Name = "cbChon_tat_ca_Giay_to"
        Me.cbChon_tat_ca_Giay_to.Size = New System.Drawing.Size(92, 20)
        Me.cbChon_tat_ca_Giay_to.TabIndex = 4
        Me.cbChon_tat_ca_Giay_to.Text = "Chọn tất cả"
        Me.cbChon_tat_ca_Giay_to.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cbDK_lop
        '
        Me.cbDK_lop.AutoSize = True
        Me.cbDK_lop.Location = New System.Drawing.Point(862, 14)
        Me.cbDK_lop.Name = "cbDK_lop"
        Me.cbDK_lop.Size = New System.Drawing.Size(72, 20)
        Me.cbDK_lop.TabIndex = 4
        Me.cbDK_lop.Text = "ĐK Lớp"
        Me.cbDK_lop.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1058, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Hiển thị theo:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboHien_thi_theo
        '
        Me.cboHien_thi_theo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboHien_thi_theo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHien_thi_theo.FormattingEnabled = True
        Me.cboHien_thi_theo.Items.AddRange(New Object() {"Tất cả SV", "SV đã nhập trường", "SV nhập trường chưa phân lớp", "Sinh viên chưa nhập trường"})
        Me.cboHien_thi_theo.Location = New System.Drawing.Point(1062, 22)
        Me.cboHien_thi_theo.Name = "cboHien_thi_theo"
        Me.cboHien_thi_theo.Size = New System.Drawing.Size(194, 24)
        Me.cboHien_thi_theo.TabIndex = 2
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Image = My.Resources.Resources.Excel
        Me.SimpleButton1.ImageIndex = 4
        Me.SimpleButton1.Location = New System.Drawing.Point(593, 464)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(86, 24)
        Me.SimpleButton1.TabIndex = 253
        Me.SimpleButton1.Text = "Xuất Excel"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(1128, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Số SV tối đa:"
        '
        'txtSV_toi_da
        '
        Me.txtSV_toi_da.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSV_toi_da.Location = New System.Drawing.Point(1222, 245)
        Me.txtSV_toi_da.Name = "txtSV_toi_da"
        Me.txtSV_toi_da.ReadOnly = True
        Me.txtSV_toi_da.Size = New System.Drawing.Size(33, 23)
        Me.txtSV_toi_da.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(1090, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Số SV đã nhập lớp:"
        '
        'txtSV_Nhap_lop
        '
        Me.txtSV_Nhap_lop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSV_Nhap_lop.Location = New System.Drawing.Point(1222, 275)
        Me.txtSV_Nhap_lop.Name = "txtSV_Nhap_lop"
        Me.txtSV_Nhap_lop.ReadOnly = True
        Me.txtSV_Nhap_lop.Size = New System.Drawing.Size(33, 23)
        Me.txtSV_Nhap_lop.TabIndex = 3
        '
        'cbSV_ngoai_tinh
        '
        Me.cbSV_ngoai_tinh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSV_ngoai_tinh.AutoSize = True
        Me.cbSV_ngoai_tinh.Checked = True
        Me.cbSV_ngoai_tinh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSV_ngoai_tinh.Location = New System.Drawing.Point(990, 261)
        Me.cbSV_ngoai_tinh.Name = "cbSV_ngoai_tinh"
        Me.cbSV_ngoai_tinh.Size = New System.Drawing.Size(103, 20)
        Me.cbSV_ngoai_tinh.TabIndex = 4
        Me.cbSV_ngoai_tinh.Text = "SV ngoại tỉnh"
        Me.cbSV_ngoai_tinh.UseVisualStyleBackColor = True
        Me.cbSV_ngoai_tinh.Visible = False
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "DSSV Nội tỉnh"
        Me.BarButtonItem1.Id = 11
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "DSSV Ngoại tỉnh"
        Me.BarButtonItem3.Id = 13
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 14
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("PopupMenu", New System.Guid("e259ec3f-8673-4306-bb4f-94322df1890e"))})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.DockWindowTabFont = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cmdPrint_TheoKy, Me.cmdPrint_TheoKhoiKT, Me.cmdAdd_HP, Me.cmdRemove_HP, Me.cmdAdd_CT, Me.btnThuong, Me.btnGianThu, Me.btnDacBiet, Me.bbtnTH_TheoNguoiThu, Me.bbtnInTH, Me.btnTinChi, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.bbtnGiayBaoTrungTuyen_HeSongBang, Me.bbtn_GiayBaoTrungTuyen_HeCaoDang, Me.bbtnGiayBaoTrungTuyen_TrungCap, Me.bbtn_InGiayCamKet})
        Me.BarManager1.MaxItemId = 19
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1261, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 492)
        Me.BarDockControl2.Size = New System.Drawing.Size(1261, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 492)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1261, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 492)
        '
        'cmdPrint_TheoKy
        '
        Me.cmdPrint_TheoKy.Caption = "In theo kỳ"
        Me.cmdPrint_TheoKy.Id = 0
        Me.cmdPrint_TheoKy.ImageIndex = 16
        Me.cmdPrint_TheoKy.Name = "cmdPrint_TheoKy"
        '
        'cmdPrint_TheoKhoiKT
        '
        Me.cmdPrint_TheoKhoiKT.Caption = "In theo khối kiến thức"
        Me.cmdPrint_TheoKhoiKT.Id = 1
        Me.cmdPrint_TheoKhoiKT.ImageIndex = 16
        Me.cmdPrint_TheoKhoiKT.Name = "cmdPrint_TheoKhoiKT"
        '
        'cmdAdd_HP
        '
        Me.cmdAdd_HP.Caption = "Thêm học phần"
        Me.cmdAdd_HP.Id = 2
        Me.cmdAdd_HP.ImageIndex = 0
        Me.cmdAdd_HP.Name = "cmdAdd_HP"
        '
        'cmdRemove_HP
        '
        Me.cmdRemove_HP.Caption = "Loại học phần"
        Me.cmdRemove_HP.Id = 3
        Me.cmdRemove_HP.ImageIndex = 4
        Me.cmdRemove_HP.Name = "cmdRemove_HP"
        '
        'cmdAdd_CT
        '
        Me.cmdAdd_CT.Caption = "Thêm"
        Me.cmdAdd_CT.Id = 4
        Me.cmdAdd_CT.ImageIndex = 0
        Me.cmdAdd_CT.Name = "cmdAdd_CT"
        '
        'btnThuong
        '
        Me.btnThuong.Caption = "Viết biên lai thường"
        Me.btnThuong.Id = 5
        Me.btnThuong.ImageIndex = 4
        Me.btnThuong.Name = "btnThuong"
        '
        'btnGianThu
        '
        Me.btnGianThu.Caption = "Viết biên lai - Gián thu"
        Me.btnGianThu.Id = 6
        Me.btnGianThu.ImageIndex = 18
        Me.btnGianThu.Name = "btnGianThu"
        '
        'btnDacBiet
        '
        Me.btnDacBiet.Caption = "Viết biên lai - khác"
        Me.btnDacBiet.Id = 7
        Me.btnDacBiet.ImageIndex = 11
        Me.btnDacBiet.Name = "btnDacBiet"
        '
        'bbtnTH_TheoNguoiThu
        '
        Me.bbtnTH_TheoNguoiThu.Caption = "Tổng hợp theo người thu"
        Me.bbtnTH_TheoNguoiThu.Id = 8
        Me.bbtnTH_TheoNguoiThu.Name = "bbtnTH_TheoNguoiThu"
        '
        'bbtnInTH
        '
        Me.bbtnInTH.Caption = "In tổng hợp"
        Me.bbtnInTH.Id = 9
        Me.bbtnInTH.Name = "bbtnInTH"
        '
        'btnTinChi
        '
        Me.btnTinChi.Caption = "Viết biên lai - Học phần"
        Me.btnTinChi.Id = 10
        Me.btnTinChi.Name = "btnTinChi"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Id = 12
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'bbtnGiayBaoTrungTuyen_HeSongBang
        '
        Me.bbtnGiayBaoTrungTuyen_HeSongBang.Caption = "Giấy báo trúng tuyển hệ song bằng"
        Me.bbtnGiayBaoTrungTuyen_HeSongBang.Glyph = CType(resources.GetObject("bbtnGiayBaoTrungTuyen_HeSongBang.Glyph"), System.Drawing.Image)
        Me.bbtnGiayBaoTrungTuyen_HeSongBang.Id = 15
        Me.bbtnGiayBaoTrungTuyen_HeSongBang.LargeGlyph = CType(resources.GetObject("bbtnGiayBaoTrungTuyen_HeSongBang.LargeGlyph"), System.Drawing.Image)
        Me.bbtnGiayBaoTrungTuyen_HeSongBang.Name = "bbtnGiayBaoTrungTuyen_HeSongBang"
        '
        'bbtn_GiayBaoTrungTuyen_HeCaoDang
        '
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang.Caption = "Giấy báo trúng tuyển hệ cao đẳng"
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang.Glyph = CType(resources.GetObject("bbtn_GiayBaoTrungTuyen_HeCaoDang.Glyph"), System.Drawing.Image)
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang.Id = 16
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang.LargeGlyph = CType(resources.GetObject("bbtn_GiayBaoTrungTuyen_HeCaoDang.LargeGlyph"), System.Drawing.Image)
        Me.bbtn_GiayBaoTrungTuyen_HeCaoDang.Name = "bbtn_GiayBaoTrungTuyen_HeCaoDang"
        '
        'bbtnGiayBaoTrungTuyen_TrungCap
        '
        Me.bbtnGiayBaoTrungTuyen_TrungCap.Caption = "Giấy báo trúng tuyển hệ trung cấp"
        Me.bbtnGiayBaoTrungTuyen_TrungCap.Glyph = CType(resources.GetObject("bbtnGiayBaoTrungTuyen_TrungCap.Glyph"), System.Drawing.Image)
        Me.bbtnGiayBaoTrungTuyen_TrungCap.Id = 17
        Me.bbtnGiayBaoTrungTuyen_TrungCap.LargeGlyph = CType(resources.GetObject("bbtnGiayBaoTrungTuyen_TrungCap.LargeGlyph"), System.Drawing.Image)
        Me.bbtnGiayBaoTrungTuyen_TrungCap.Name = "bbtnGiayBaoTrungTuyen_TrungCap"
        '
        'bbtn_InGiayCamKet
        '
        Me.bbtn_InGiayCamKet.Caption = "In giấy cam kết"
        Me.bbtn_InGiayCamKet.Glyph = CType(resources.GetObject("bbtn_InGiayCamKet.Glyph"), System.Drawing.Image)
        Me.bbtn_InGiayCamKet.Id = 18
        Me.bbtn_InGiayCamKet.LargeGlyph = CType(resources.GetObject("bbtn_InGiayCamKet.LargeGlyph"), System.Drawing.Image)
        Me.bbtn_InGiayCamKet.Name = "bbtn_InGiayCamKet"
        '
        'cmbNam_nhap_hoc
        '
        Me.cmbNam_nhap_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_nhap_hoc.FormattingEnabled = True
        Me.cmbNam_nhap_hoc.Location = New System.Drawing.Point(240, 10)
        Me.cmbNam_nhap_hoc.Name = "cmbNam_nhap_hoc"
        Me.cmbNam_nhap_hoc.Size = New System.Drawing.Size(90, 24)
        Me.cmbNam_nhap_hoc.TabIndex = 273
        '
        'cmdPrint3
        '
        Me.cmdPrint3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint3.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint3.Appearance.Options.UseFont = True
        Me.cmdPrint3.Image = My.Resources.Resources.Print
        Me.cmdPrint3.ImageIndex = 16
        Me.cmdPrint3.Location = New System.Drawing.Point(959, 465)
        Me.cmdPrint3.Name = "cmdPrint3"
        Me.cmdPrint3.Size = New System.Drawing.Size(111, 24)
        ToolTipTitleItem3.Text = "In DSSV nhập học - chưa thu tiền"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.cmdPrint3.SuperTip = SuperToolTip3
        Me.cmdPrint3.TabIndex = 257
        Me.cmdPrint3.Text = "In DSSV nhập học - chưa thu tiền"
        Me.cmdPrint3.ToolTipTitle = "In DSSV nhập học - Chưa thu tiền"
        '
        'cmd_Danh_sach_nhap_truong
        '
        Me.cmd_Danh_sach_nhap_truong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_Danh_sach_nhap_truong.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Danh_sach_nhap_truong.Appearance.Options.UseFont = True
        Me.cmd_Danh_sach_nhap_truong.Image = My.Resources.Resources.Print
        Me.cmd_Danh_sach_nhap_truong.ImageIndex = 16
        Me.cmd_Danh_sach_nhap_truong.Location = New System.Drawing.Point(1076, 465)
        Me.cmd_Danh_sach_nhap_truong.Name = "cmd_Danh_sach_nhap_truong"
        Me.cmd_Danh_sach_nhap_truong.Size = New System.Drawing.Size(109, 24)
        ToolTipTitleItem4.Text = "In danh sách đã nhập trường"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        Me.cmd_Danh_sach_nhap_truong.SuperTip = SuperToolTip4
        Me.cmd_Danh_sach_nhap_truong.TabIndex = 257
        Me.cmd_Danh_sach_nhap_truong.Text = "In danh sách đã nhập trường"
        Me.cmd_Danh_sach_nhap_truong.ToolTipTitle = "In danh sách đã nhập trường"
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DropDownButton2.DropDownControl = Me.PopupMenu2
        Me.DropDownButton2.Image = My.Resources.Resources.Print
        Me.DropDownButton2.Location = New System.Drawing.Point(684, 465)
        Me.DropDownButton2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DropDownButton2.MenuManager = Me.BarManager1
        Me.DropDownButton2.Name = "DropDownButton2"
        Me.DropDownButton2.Size = New System.Drawing.Size(67, 25)
        ToolTipTitleItem5.Text = "In ấn"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        Me.DropDownButton2.SuperTip = SuperToolTip5
        Me.DropDownButton2.TabIndex = 291
        Me.DropDownButton2.Text = "In ấn"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbtnGiayBaoTrungTuyen_HeSongBang), New DevExpress.XtraBars.LinkPersistInfo(Me.bbtn_GiayBaoTrungTuyen_HeCaoDang), New DevExpress.XtraBars.LinkPersistInfo(Me.bbtnGiayBaoTrungTuyen_TrungCap), New DevExpress.XtraBars.LinkPersistInfo(Me.bbtn_InGiayCamKet)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdUpdate.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Appearance.Options.UseFont = True
        Me.cmdUpdate.Image = CType(resources.GetObject("cmdUpdate.Image"), System.Drawing.Image)
        Me.cmdUpdate.ImageIndex = 0
        Me.cmdUpdate.Location = New System.Drawing.Point(240, 465)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(94, 24)
        Me.cmdUpdate.TabIndex = 296
        Me.cmdUpdate.Text = "Sửa đăng ký"
        '
        'btnXemLog
        '
        Me.btnXemLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnXemLog.Appearance.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXemLog.Appearance.Options.UseFont = True
        Me.btnXemLog.Image = CType(resources.GetObject("btnXemLog.Image"), System.Drawing.Image)
        Me.btnXemLog.ImageIndex = 4
        Me.btnXemLog.Location = New System.Drawing.Point(511, 464)
        Me.btnXemLog.Name = "btnXemLog"
        Me.btnXemLog.Size = New System.Drawing.Size(76, 24)
        Me.btnXemLog.TabIndex = 301
        Me.btnXemLog.Text = "Xem log"
        '
        'frmGoiNhapHoc_New
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1261, 492)
        Me.Controls.Add(Me.btnXemLog)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.DropDownButton2)
        Me.Controls.Add(Me.grcGiayTo)
        Me.Controls.Add(Me.cmbNam_nhap_hoc)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.cmdDelete_SV)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdPrint3)
        Me.Controls.Add(Me.cmd_Danh_sach_nhap_truong)
        Me.Controls.Add(Me.cmdPrint2)
        Me.Controls.Add(Me.cmdPrint1)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.grbGioiTinh)
        Me.Controls.Add(Me.grcDanhSachSinhVien)
        Me.Controls.Add(Me.rb_2Phieu)
        Me.Controls.Add(Me.rb_1Phieu)
        Me.Controls.Add(Me.cbChon_tat_ca_Giay_to)
        Me.Controls.Add(Me.cbChon_tat_ca)
        Me.Controls.Add(Me.cbDK_lop)
        Me.Controls.Add(Me.cbSV_ngoai_tinh)
        Me.Controls.Add(Me.cbIn_phieu)
        Me.Controls.Add(Me.txtSV_Nhap_lop)
        Me.Controls.Add(Me.txtSV_toi_da)
        Me.Controls.Add(Me.txtNguoi_tiep_nhan)
        Me.Controls.Add(Me.cboLop_hoc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboKhoa_hoc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboNganh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboTrinh_do)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboTen_he)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboHien_thi_theo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpNgay_nhap_hoc)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Font = New System.Drawing.Font("Times New Roman", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmGoiNhapHoc_New"
        Me.Text = "Gọi nhập học"
        CType(Me.grcDanhSachSinhVien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachSinhVien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButton_CapNhat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit_StuHe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbGioiTinh.ResumeLayout(False)
        Me.grbGioiTinh.PerformLayout()
        CType(Me.grcGiayTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvGiayTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
