Partial Class lorlaVia_HoSoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_HoSoSinhVien))
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBarlHoSo = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.counter = New System.Windows.Forms.ToolStripLabel()
        Me.cmdFirst = New System.Windows.Forms.ToolStripButton()
        Me.cmdPreview = New System.Windows.Forms.ToolStripButton()
        Me.bindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.bindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdNext = New System.Windows.Forms.ToolStripButton()
        Me.cmdLast = New System.Windows.Forms.ToolStripButton()
        Me.tabHoSoSinhVien = New System.Windows.Forms.TabControl()
        Me.tabLy_lich = New System.Windows.Forms.TabPage()
        Me.cmbID_thanh_phan = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtNganh_tuyen_sinh = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cmbNgoaiNgu = New System.Windows.Forms.ComboBox()
        Me.cmbMa_kv = New System.Windows.Forms.ComboBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDoi_tuong_du_thi = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtM3 = New System.Windows.Forms.TextBox()
        Me.txtKhoi_thi = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtM1 = New System.Windows.Forms.TextBox()
        Me.txtSo_bao_danh = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtM2 = New System.Windows.Forms.TextBox()
        Me.txtTong_diem = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbID_quoc_tich = New System.Windows.Forms.ComboBox()
        Me.txtMa_sv = New System.Windows.Forms.TextBox()
        Me.picAnh = New System.Windows.Forms.PictureBox()
        Me.dtmNgay_sinh = New System.Windows.Forms.DateTimePicker()
        Me.lblGioi_tinh = New System.Windows.Forms.Label()
        Me.lblDan_toc = New System.Windows.Forms.Label()
        Me.lblNgay_sinh = New System.Windows.Forms.Label()
        Me.lblNoi_sinh = New System.Windows.Forms.Label()
        Me.lblMa_sv = New System.Windows.Forms.Label()
        Me.cmbID_dan_toc = New System.Windows.Forms.ComboBox()
        Me.cmbID_Noi_sinh = New System.Windows.Forms.ComboBox()
        Me.optNam = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkHocVanHoa = New System.Windows.Forms.CheckBox()
        Me.cmbID_ton_giao = New System.Windows.Forms.ComboBox()
        Me.cmbID_xa_tt = New System.Windows.Forms.ComboBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.txtEmailTruong = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.txtSo_the_thu_vien = New System.Windows.Forms.TextBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtMa_so_bao_hiem = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.cmbID_nhom_dt = New System.Windows.Forms.ComboBox()
        Me.txtSo_tai_khoan = New System.Windows.Forms.TextBox()
        Me.dtmNgay_vao_dang = New System.Windows.Forms.DateTimePicker()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.txtTen_ngan_hang = New System.Windows.Forms.TextBox()
        Me.lblTon_giao = New System.Windows.Forms.Label()
        Me.lblDoi_tuong_HB = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.cmbID_doi_tuong_hb = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDien_thoai_NR = New System.Windows.Forms.TextBox()
        Me.txtNoiCap = New System.Windows.Forms.TextBox()
        Me.dtmNgay_cap = New System.Windows.Forms.DateTimePicker()
        Me.dtmNgay_vao_doan = New System.Windows.Forms.DateTimePicker()
        Me.txtNoCard = New System.Windows.Forms.TextBox()
        Me.lblCardNo = New System.Windows.Forms.Label()
        Me.lblNhom_dt = New System.Windows.Forms.Label()
        Me.lblDoi_tuong = New System.Windows.Forms.Label()
        Me.txtCMND = New System.Windows.Forms.TextBox()
        Me.lblTinh = New System.Windows.Forms.Label()
        Me.txtHo_ten = New System.Windows.Forms.TextBox()
        Me.lblDia_chi = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.txtNoiO_hiennay = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.lblDien_thoai_NR = New System.Windows.Forms.Label()
        Me.txtDienThoaiCaNhan = New System.Windows.Forms.TextBox()
        Me.cmbID_doi_tuong_cs = New System.Windows.Forms.ComboBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.cmbID_huyen_tt = New System.Windows.Forms.ComboBox()
        Me.txtDia_chi_Bao_tin = New System.Windows.Forms.TextBox()
        Me.lblDia_chi_bao_tin = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.lblHuyen = New System.Windows.Forms.Label()
        Me.lblHo_ten = New System.Windows.Forms.Label()
        Me.txtDia_chi = New System.Windows.Forms.TextBox()
        Me.cmbID_tinh_tt = New System.Windows.Forms.ComboBox()
        Me.optNu = New System.Windows.Forms.RadioButton()
        Me.tabLy_lich_bo_sung = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtXep_loai_hanh_kiem = New System.Windows.Forms.TextBox()
        Me.txtXep_loai_tot_nghiep = New System.Windows.Forms.TextBox()
        Me.txtXep_loai_hoc_tap = New System.Windows.Forms.TextBox()
        Me.txtQua_trinh = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtKhen_thuong = New System.Windows.Forms.TextBox()
        Me.txtLy_do_thuong = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDiem_thuong = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtNam_TN = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtNamSinhMe = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.txtNamSinhCha = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.txtAnh_chi_em = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbQuoc_tich_vo_chong = New System.Windows.Forms.ComboBox()
        Me.txtton_giao_vo_chong = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbDan_toc_vo_chong = New System.Windows.Forms.ComboBox()
        Me.txtHo_ten_vo_chong = New System.Windows.Forms.TextBox()
        Me.txtHo_khau_TT_vo_chong = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtHoat_dong_XHCT_vo_chong = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbQuoc_tich_me = New System.Windows.Forms.ComboBox()
        Me.txtTon_giao_me = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmbDan_toc_me = New System.Windows.Forms.ComboBox()
        Me.txtHo_ten_me = New System.Windows.Forms.TextBox()
        Me.txtHoat_dong_XHCT_me = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtHo_khau_TT_me = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbQuoc_tich_cha = New System.Windows.Forms.ComboBox()
        Me.txtTon_giao_cha = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbDan_toc_cha = New System.Windows.Forms.ComboBox()
        Me.txtHo_ten_cha = New System.Windows.Forms.TextBox()
        Me.txtHoat_dong_XHCT_cha = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtHo_khau_TT_cha = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tabHoc_tap = New System.Windows.Forms.TabPage()
        Me.cmdChuyenNganh = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdViewDiem = New System.Windows.Forms.DataGridView()
        Me.Ky_hieu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_mon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.So_hoc_trinh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TBCMH1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TBCMH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diem_chu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblSo_mon_thi_lai = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblSo_mon_cho_diem = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblXep_loai_hoc_luc = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblSo_mon_hoc_lai = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblSo_hoc_trinh_tich_luy = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTBC_tich_luy = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTBCHT = New System.Windows.Forms.Label()
        Me.tabRen_luyen = New System.Windows.Forms.TabPage()
        Me.labXep_loai = New System.Windows.Forms.Label()
        Me.labTong_diem = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.labNhan_xet = New System.Windows.Forms.Label()
        Me.grdViewKhenThuong = New System.Windows.Forms.DataGridView()
        Me.So_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ngay_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hinh_thuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewKyLuat = New System.Windows.Forms.DataGridView()
        Me.So_qd1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ngay_qd1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hanh_vi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Xu_ly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewDanhHieuThiDua = New System.Windows.Forms.DataGridView()
        Me.Nam_hoc_Thi_dua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hoc_ky1_thi_dua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hoc_ky2_thi_dua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ca_nam_thi_dua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewRenLuyen = New System.Windows.Forms.DataGridView()
        Me.Nam_hoc_ren_luyen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hoc_ky1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hoc_ky2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ca_nam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XEP_LOAI_RL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabTai_chinh = New System.Windows.Forms.TabPage()
        Me.grdViewThuKhac = New System.Windows.Forms.DataGridView()
        Me.Hoc_ky = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nam_hoc21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_thu_chi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sotien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Loai_bien_lai = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewHocPhi = New System.Windows.Forms.DataGridView()
        Me.Hoc_ky_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nam_hoc12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sotien_phainop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sotien_hoantra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.So_tien_mien_giam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sotien_danop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tienthua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblSo_tien_hoan_tra = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSo_tien_giam = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSo_tien_con_no = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSo_tien_da_nop = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSo_tien_phai_nop = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grdViewHocBong = New System.Windows.Forms.DataGridView()
        Me.Nam_hoc5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HB_CS_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HB_HT_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HB_CS_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HB_HT_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tong_cong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabKhac = New System.Windows.Forms.TabPage()
        Me.grdViewNoiNgoaiTru = New System.Windows.Forms.DataGridView()
        Me.Tu_ngay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Den_ngay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Noi_o = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewHoatDongDoanThe = New System.Windows.Forms.DataGridView()
        Me.ngay_thang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Noi_dung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ket_qua = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diem_thuong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewGiayToNop = New System.Windows.Forms.DataGridView()
        Me.Ten_giay_to = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ghi_chu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewCanBoLop = New System.Windows.Forms.DataGridView()
        Me.Chuc_danh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chuc_danh_kiem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nam_bat_dau = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nam_ket_thuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabTotNghiep = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.cmbID_noi_lam_viec = New System.Windows.Forms.ComboBox()
        Me.txtMuc_thu_nhap_thang = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.cmbID_tinh_chat_cong_viec = New System.Windows.Forms.ComboBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.cmbID_co_quan_lam_viec = New System.Windows.Forms.ComboBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.txtDi_dong = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.txtDia_chi_day_du = New System.Windows.Forms.TextBox()
        Me.txtSo_dien_thoai = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.tabQuaTrinhVaoRa = New System.Windows.Forms.TabPage()
        Me.cmdXoa_ESSQD = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdAdd_ChuyenTruong = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdChuyenLop = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd_HocTiep = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd_NgungHoc = New DevExpress.XtraEditors.SimpleButton()
        Me.grvQuaTrinhVaora = New System.Windows.Forms.DataGridView()
        Me.colNam_nhap_hoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHoc_ky = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNam_hoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_So_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNgay_Qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ly_do_vao_ra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTen_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTen_lop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLop_moi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Loai_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_lop_cu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_lop_moi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_ly_do_ra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_qd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_sv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtPhuong = New System.Windows.Forms.TextBox()
        Me.txtQue_quan = New System.Windows.Forms.TextBox()
        Me.lblQue_quan = New System.Windows.Forms.Label()
        Me.lblXa_phuong = New System.Windows.Forms.Label()
        Me.OPDMo_tep = New System.Windows.Forms.OpenFileDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView8 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.DataGridView9 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView10 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView11 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView12 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrintList = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdPrint1 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cmdPrint_BDTK = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint_TheoKyH4 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint_DHDT = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdPrint_BangDiem = New DevExpress.XtraEditors.DropDownButton()
        CType(Me.ToolBarlHoSo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolBarlHoSo.SuspendLayout()
        Me.tabHoSoSinhVien.SuspendLayout()
        Me.tabLy_lich.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picAnh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.tabLy_lich_bo_sung.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabHoc_tap.SuspendLayout()
        CType(Me.grdViewDiem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRen_luyen.SuspendLayout()
        CType(Me.grdViewKhenThuong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewKyLuat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDanhHieuThiDua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRenLuyen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTai_chinh.SuspendLayout()
        CType(Me.grdViewThuKhac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHocPhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHocBong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabKhac.SuspendLayout()
        CType(Me.grdViewNoiNgoaiTru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHoatDongDoanThe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGiayToNop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCanBoLop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTotNghiep.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tabQuaTrinhVaoRa.SuspendLayout()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvQuaTrinhVaora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "HosoSV.png")
        Me.ImageList.Images.SetKeyName(1, "Add.png")
        Me.ImageList.Images.SetKeyName(2, "QuaTrinhDiem.png")
        Me.ImageList.Images.SetKeyName(3, "KeHoachVaTKB.png")
        Me.ImageList.Images.SetKeyName(4, "HocBong.png")
        Me.ImageList.Images.SetKeyName(5, "ChuongTrinhDaoTao.png")
        Me.ImageList.Images.SetKeyName(6, "RibbonSimplePad.ico")
        '
        'ToolBarlHoSo
        '
        Me.ToolBarlHoSo.AddNewItem = Nothing
        Me.ToolBarlHoSo.CountItem = Me.counter
        Me.ToolBarlHoSo.DeleteItem = Nothing
        Me.ToolBarlHoSo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ToolBarlHoSo.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolBarlHoSo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFirst, Me.cmdPreview, Me.bindingNavigatorSeparator, Me.PositionItem, Me.counter, Me.bindingNavigatorSeparator1, Me.cmdNext, Me.cmdLast})
        Me.ToolBarlHoSo.Location = New System.Drawing.Point(0, 0)
        Me.ToolBarlHoSo.MoveFirstItem = Nothing
        Me.ToolBarlHoSo.MoveLastItem = Nothing
        Me.ToolBarlHoSo.MoveNextItem = Nothing
        Me.ToolBarlHoSo.MovePreviousItem = Nothing
        Me.ToolBarlHoSo.Name = "ToolBarlHoSo"
        Me.ToolBarlHoSo.PositionItem = Nothing
        Me.ToolBarlHoSo.Size = New System.Drawing.Size(1236, 27)
        Me.ToolBarlHoSo.TabIndex = 0
        Me.ToolBarlHoSo.Text = "BindingNavigator1"
        '
        'counter
        '
        Me.counter.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.counter.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.counter.Name = "counter"
        Me.counter.Size = New System.Drawing.Size(52, 24)
        Me.counter.Text = "of {0}"
        Me.counter.ToolTipText = "Total number of items"
        '
        'cmdFirst
        '
        Me.cmdFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdFirst.Image = CType(resources.GetObject("cmdFirst.Image"), System.Drawing.Image)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(24, 24)
        Me.cmdFirst.Text = "Move first"
        '
        'cmdPreview
        '
        Me.cmdPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdPreview.Image = CType(resources.GetObject("cmdPreview.Image"), System.Drawing.Image)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(24, 24)
        Me.cmdPreview.Text = "Move previous"
        '
        'bindingNavigatorSeparator
        '
        Me.bindingNavigatorSeparator.Name = "bindingNavigatorSeparator"
        Me.bindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'PositionItem
        '
        Me.PositionItem.BackColor = System.Drawing.Color.White
        Me.PositionItem.Enabled = False
        Me.PositionItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PositionItem.Name = "PositionItem"
        Me.PositionItem.Size = New System.Drawing.Size(100, 27)
        Me.PositionItem.Text = "0"
        '
        'bindingNavigatorSeparator1
        '
        Me.bindingNavigatorSeparator1.Name = "bindingNavigatorSeparator1"
        Me.bindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'cmdNext
        '
        Me.cmdNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(24, 24)
        Me.cmdNext.Text = "Move next"
        '
        'cmdLast
        '
        Me.cmdLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdLast.Image = CType(resources.GetObject("cmdLast.Image"), System.Drawing.Image)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(24, 24)
        Me.cmdLast.Text = "Move last"
        '
        'tabHoSoSinhVien
        '
        Me.tabHoSoSinhVien.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabLy_lich)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabLy_lich_bo_sung)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabHoc_tap)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabRen_luyen)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabTai_chinh)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabKhac)
        Me.tabHoSoSinhVien.Controls.Add(Me.TabTotNghiep)
        Me.tabHoSoSinhVien.Controls.Add(Me.tabQuaTrinhVaoRa)
        Me.tabHoSoSinhVien.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabHoSoSinhVien.ImageList = Me.ImageList
        Me.tabHoSoSinhVien.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tabHoSoSinhVien.Location = New System.Drawing.Point(0, 25)
        Me.tabHoSoSinhVien.Name = "tabHoSoSinhVien"
        Me.tabHoSoSinhVien.SelectedIndex = 0
        Me.tabHoSoSinhVien.Size = New System.Drawing.Size(1236, 594)
        Me.tabHoSoSinhVien.TabIndex = 1
        '
        'tabLy_lich
        '
        Me.tabLy_lich.Controls.Add(Me.cmbID_thanh_phan)
        Me.tabLy_lich.Controls.Add(Me.GroupBox3)
        Me.tabLy_lich.Controls.Add(Me.Label15)
        Me.tabLy_lich.Controls.Add(Me.Label12)
        Me.tabLy_lich.Controls.Add(Me.Label11)
        Me.tabLy_lich.Controls.Add(Me.cmbID_quoc_tich)
        Me.tabLy_lich.Controls.Add(Me.txtMa_sv)
        Me.tabLy_lich.Controls.Add(Me.picAnh)
        Me.tabLy_lich.Controls.Add(Me.dtmNgay_sinh)
        Me.tabLy_lich.Controls.Add(Me.lblGioi_tinh)
        Me.tabLy_lich.Controls.Add(Me.lblDan_toc)
        Me.tabLy_lich.Controls.Add(Me.lblNgay_sinh)
        Me.tabLy_lich.Controls.Add(Me.lblNoi_sinh)
        Me.tabLy_lich.Controls.Add(Me.lblMa_sv)
        Me.tabLy_lich.Controls.Add(Me.cmbID_dan_toc)
        Me.tabLy_lich.Controls.Add(Me.cmbID_Noi_sinh)
        Me.tabLy_lich.Controls.Add(Me.optNam)
        Me.tabLy_lich.Controls.Add(Me.GroupBox4)
        Me.tabLy_lich.ImageIndex = 0
        Me.tabLy_lich.Location = New System.Drawing.Point(4, 28)
        Me.tabLy_lich.Name = "tabLy_lich"
        Me.tabLy_lich.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLy_lich.Size = New System.Drawing.Size(1228, 562)
        Me.tabLy_lich.TabIndex = 0
        Me.tabLy_lich.Text = "Lý lịch"
        Me.tabLy_lich.UseVisualStyleBackColor = True
        '
        'cmbID_thanh_phan
        '
        Me.cmbID_thanh_phan.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_thanh_phan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_thanh_phan.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_thanh_phan.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_thanh_phan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_thanh_phan.Location = New System.Drawing.Point(184, 127)
        Me.cmbID_thanh_phan.MaxDropDownItems = 9
        Me.cmbID_thanh_phan.MaxLength = 30
        Me.cmbID_thanh_phan.Name = "cmbID_thanh_phan"
        Me.cmbID_thanh_phan.Size = New System.Drawing.Size(192, 27)
        Me.cmbID_thanh_phan.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtNganh_tuyen_sinh)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.cmbNgoaiNgu)
        Me.GroupBox3.Controls.Add(Me.cmbMa_kv)
        Me.GroupBox3.Controls.Add(Me.Label169)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtDoi_tuong_du_thi)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtM3)
        Me.GroupBox3.Controls.Add(Me.txtKhoi_thi)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtM1)
        Me.GroupBox3.Controls.Add(Me.txtSo_bao_danh)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtM2)
        Me.GroupBox3.Controls.Add(Me.txtTong_diem)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 446)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1229, 113)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Thông tin tuyển sinh"
        '
        'txtNganh_tuyen_sinh
        '
        Me.txtNganh_tuyen_sinh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtNganh_tuyen_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNganh_tuyen_sinh.ForeColor = System.Drawing.Color.Navy
        Me.txtNganh_tuyen_sinh.Location = New System.Drawing.Point(488, 83)
        Me.txtNganh_tuyen_sinh.MaxLength = 5
        Me.txtNganh_tuyen_sinh.Name = "txtNganh_tuyen_sinh"
        Me.txtNganh_tuyen_sinh.Size = New System.Drawing.Size(67, 27)
        Me.txtNganh_tuyen_sinh.TabIndex = 7
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(309, 83)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(173, 23)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Ngành tuyển sinh"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbNgoaiNgu
        '
        Me.cmbNgoaiNgu.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbNgoaiNgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNgoaiNgu.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbNgoaiNgu.ForeColor = System.Drawing.Color.Navy
        Me.cmbNgoaiNgu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbNgoaiNgu.Items.AddRange(New Object() {"Tiếng Anh", "Tiếng Pháp", "Tiếng Nga", "Tiếng Trung", "Tiếng Nhật"})
        Me.cmbNgoaiNgu.Location = New System.Drawing.Point(144, 20)
        Me.cmbNgoaiNgu.MaxDropDownItems = 5
        Me.cmbNgoaiNgu.MaxLength = 30
        Me.cmbNgoaiNgu.Name = "cmbNgoaiNgu"
        Me.cmbNgoaiNgu.Size = New System.Drawing.Size(92, 27)
        Me.cmbNgoaiNgu.TabIndex = 0
        '
        'cmbMa_kv
        '
        Me.cmbMa_kv.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbMa_kv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMa_kv.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbMa_kv.ForeColor = System.Drawing.Color.Navy
        Me.cmbMa_kv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbMa_kv.Location = New System.Drawing.Point(382, 20)
        Me.cmbMa_kv.MaxDropDownItems = 5
        Me.cmbMa_kv.MaxLength = 30
        Me.cmbMa_kv.Name = "cmbMa_kv"
        Me.cmbMa_kv.Size = New System.Drawing.Size(173, 27)
        Me.cmbMa_kv.TabIndex = 0
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(6, 21)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(130, 23)
        Me.Label169.TabIndex = 3
        Me.Label169.Text = "Ngoại ngữ"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(246, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 23)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Khu vực tuyển sinh"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDoi_tuong_du_thi
        '
        Me.txtDoi_tuong_du_thi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDoi_tuong_du_thi.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDoi_tuong_du_thi.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDoi_tuong_du_thi.ForeColor = System.Drawing.Color.Navy
        Me.txtDoi_tuong_du_thi.Location = New System.Drawing.Point(689, 21)
        Me.txtDoi_tuong_du_thi.MaxLength = 100
        Me.txtDoi_tuong_du_thi.Name = "txtDoi_tuong_du_thi"
        Me.txtDoi_tuong_du_thi.Size = New System.Drawing.Size(530, 27)
        Me.txtDoi_tuong_du_thi.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(560, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 23)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Đối tương dự thi"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtM3
        '
        Me.txtM3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtM3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtM3.ForeColor = System.Drawing.Color.Navy
        Me.txtM3.Location = New System.Drawing.Point(488, 52)
        Me.txtM3.MaxLength = 4
        Me.txtM3.Name = "txtM3"
        Me.txtM3.Size = New System.Drawing.Size(67, 27)
        Me.txtM3.TabIndex = 4
        '
        'txtKhoi_thi
        '
        Me.txtKhoi_thi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKhoi_thi.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtKhoi_thi.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKhoi_thi.ForeColor = System.Drawing.Color.Navy
        Me.txtKhoi_thi.Location = New System.Drawing.Point(689, 83)
        Me.txtKhoi_thi.MaxLength = 5
        Me.txtKhoi_thi.Name = "txtKhoi_thi"
        Me.txtKhoi_thi.Size = New System.Drawing.Size(530, 27)
        Me.txtKhoi_thi.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(603, 83)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 23)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "Khối thi"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(68, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 18)
        Me.Label19.TabIndex = 214
        Me.Label19.Text = "Điểm M1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtM1
        '
        Me.txtM1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtM1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtM1.ForeColor = System.Drawing.Color.Navy
        Me.txtM1.Location = New System.Drawing.Point(144, 52)
        Me.txtM1.MaxLength = 4
        Me.txtM1.Name = "txtM1"
        Me.txtM1.Size = New System.Drawing.Size(67, 27)
        Me.txtM1.TabIndex = 2
        '
        'txtSo_bao_danh
        '
        Me.txtSo_bao_danh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSo_bao_danh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSo_bao_danh.ForeColor = System.Drawing.Color.Navy
        Me.txtSo_bao_danh.Location = New System.Drawing.Point(144, 83)
        Me.txtSo_bao_danh.MaxLength = 100
        Me.txtSo_bao_danh.Name = "txtSo_bao_danh"
        Me.txtSo_bao_danh.Size = New System.Drawing.Size(92, 27)
        Me.txtSo_bao_danh.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(0, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(136, 23)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Số báo danh"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(229, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 216
        Me.Label20.Text = "Điểm M2"
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
        Call InitializeComponentPart7()
    End Sub
End Class
