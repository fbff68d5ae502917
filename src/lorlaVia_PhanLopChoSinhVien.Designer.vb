Partial Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_PhanLopChoSinhVien))
        Me.optAll2 = New System.Windows.Forms.CheckBox()
        Me.optAll1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbID_cn = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbKhoa_hoc = New System.Windows.Forms.ComboBox()
        Me.cmbID_khoa = New System.Windows.Forms.ComboBox()
        Me.cmbID_he = New System.Windows.Forms.ComboBox()
        Me.grdDanh_sach = New System.Windows.Forms.DataGrid()
        Me.chkKQ_truoc = New System.Windows.Forms.CheckBox()
        Me.LinkLop = New System.Windows.Forms.LinkLabel()
        Me.lsvField_HoSo = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnDel_Field1 = New System.Windows.Forms.Button()
        Me.btnAdd_Field1 = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lsvDS_Lop = New System.Windows.Forms.ListView()
        Me.btnDel_Field2 = New System.Windows.Forms.Button()
        Me.btnAdd_Field2 = New System.Windows.Forms.Button()
        Me.lblNum_sv2 = New System.Windows.Forms.Label()
        Me.lblSo_sv2 = New System.Windows.Forms.Label()
        Me.grdDanh_sach_Theolop = New System.Windows.Forms.DataGrid()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblNum_sv1 = New System.Windows.Forms.Label()
        Me.lblSo_sv1 = New System.Windows.Forms.Label()
        Me.cmbField1 = New System.Windows.Forms.ComboBox()
        Me.cmbValue1 = New System.Windows.Forms.ComboBox()
        Me.lblValues1 = New System.Windows.Forms.Label()
        Me.lblFields = New System.Windows.Forms.Label()
        Me.cmbOperator1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.lblOperators = New System.Windows.Forms.Label()
        Me.cmbCN = New System.Windows.Forms.ComboBox()
        Me.cmbKhoaHoc = New System.Windows.Forms.ComboBox()
        Me.cmbKhoa = New System.Windows.Forms.ComboBox()
        Me.cmbHe = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbF1 = New System.Windows.Forms.ComboBox()
        Me.cmbValue = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbOpera = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ErrPro = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grdDsLopChon = New System.Windows.Forms.DataGridView()
        Me.Chon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Ten_lop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdHoSo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FieldName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdViewDanhSachChon = New System.Windows.Forms.DataGridView()
        Me.grdViewDanhSach = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblSo_sv = New System.Windows.Forms.Label()
        Me.lblSo_sv_chon = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.grdHoSoSx = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkOld = New System.Windows.Forms.CheckBox()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd_lop = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbValue2 = New System.Windows.Forms.ComboBox()
        Me.cmbOpera2 = New System.Windows.Forms.ComboBox()
        Me.cmbF2 = New System.Windows.Forms.ComboBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbNam_nhap_hoc = New System.Windows.Forms.ComboBox()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.cmdRemove1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_he = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_nganh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ngay_nhap_hoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TenHe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TenNganh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NgayNhapHoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdDanh_sach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDanh_sach_Theolop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDsLopChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHoSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDanhSachChon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHoSoSx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optAll2
        '
        Me.optAll2.BackColor = System.Drawing.Color.Transparent
        Me.optAll2.Location = New System.Drawing.Point(4, 260)
        Me.optAll2.Name = "optAll2"
        Me.optAll2.Size = New System.Drawing.Size(463, 20)
        Me.optAll2.TabIndex = 34
        Me.optAll2.Text = "Chọn tất cả"
        Me.optAll2.UseVisualStyleBackColor = False
        '
        'optAll1
        '
        Me.optAll1.BackColor = System.Drawing.Color.Transparent
        Me.optAll1.Location = New System.Drawing.Point(4, 262)
        Me.optAll1.Name = "optAll1"
        Me.optAll1.Size = New System.Drawing.Size(125, 20)
        Me.optAll1.TabIndex = 35
        Me.optAll1.Text = "Chọn tất cả"
        Me.optAll1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(547, 20)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Danh sách lớp đã chọn"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(597, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "CN"
        '
        'cmbID_cn
        '
        Me.cmbID_cn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_cn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_cn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_cn.ItemHeight = 16
        Me.cmbID_cn.Location = New System.Drawing.Point(630, 49)
        Me.cmbID_cn.Name = "cmbID_cn"
        Me.cmbID_cn.Size = New System.Drawing.Size(151, 24)
        Me.cmbID_cn.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(583, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "Khoa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(389, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 136
        Me.Label5.Text = "Khóa học"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(389, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "Hệ"
        '
        'cmbKhoa_hoc
        '
        Me.cmbKhoa_hoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbKhoa_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKhoa_hoc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKhoa_hoc.ItemHeight = 16
        Me.cmbKhoa_hoc.Location = New System.Drawing.Point(458, 52)
        Me.cmbKhoa_hoc.Name = "cmbKhoa_hoc"
        Me.cmbKhoa_hoc.Size = New System.Drawing.Size(119, 24)
        Me.cmbKhoa_hoc.TabIndex = 134
        '
        'cmbID_khoa
        '
        Me.cmbID_khoa.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_khoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_khoa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_khoa.ItemHeight = 16
        Me.cmbID_khoa.Location = New System.Drawing.Point(630, 22)
        Me.cmbID_khoa.Name = "cmbID_khoa"
        Me.cmbID_khoa.Size = New System.Drawing.Size(151, 24)
        Me.cmbID_khoa.TabIndex = 133
        '
        'cmbID_he
        '
        Me.cmbID_he.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_he.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_he.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_he.ItemHeight = 16
        Me.cmbID_he.Location = New System.Drawing.Point(458, 22)
        Me.cmbID_he.Name = "cmbID_he"
        Me.cmbID_he.Size = New System.Drawing.Size(119, 24)
        Me.cmbID_he.TabIndex = 132
        '
        'grdDanh_sach
        '
        Me.grdDanh_sach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdDanh_sach.CaptionVisible = False
        Me.grdDanh_sach.DataMember = ""
        Me.grdDanh_sach.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDanh_sach.Location = New System.Drawing.Point(-3, 219)
        Me.grdDanh_sach.Name = "grdDanh_sach"
        Me.grdDanh_sach.Size = New System.Drawing.Size(380, 332)
        Me.grdDanh_sach.TabIndex = 110
        '
        'chkKQ_truoc
        '
        Me.chkKQ_truoc.Location = New System.Drawing.Point(207, 191)
        Me.chkKQ_truoc.Name = "chkKQ_truoc"
        Me.chkKQ_truoc.Size = New System.Drawing.Size(200, 24)
        Me.chkKQ_truoc.TabIndex = 131
        Me.chkKQ_truoc.Text = "Tìm trong kết quả lần trước"
        '
        'LinkLop
        '
        Me.LinkLop.Location = New System.Drawing.Point(389, 3)
        Me.LinkLop.Name = "LinkLop"
        Me.LinkLop.Size = New System.Drawing.Size(115, 16)
        Me.LinkLop.TabIndex = 130
        Me.LinkLop.TabStop = True
        Me.LinkLop.Text = "Danh sách lớp"
        '
        'lsvField_HoSo
        '
        Me.lsvField_HoSo.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lsvField_HoSo.CheckBoxes = True
        Me.lsvField_HoSo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lsvField_HoSo.FullRowSelect = True
        Me.lsvField_HoSo.GridLines = True
        Me.lsvField_HoSo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvField_HoSo.Location = New System.Drawing.Point(-3, 68)
        Me.lsvField_HoSo.Name = "lsvField_HoSo"
        Me.lsvField_HoSo.Size = New System.Drawing.Size(170, 122)
        Me.lsvField_HoSo.TabIndex = 129
        Me.lsvField_HoSo.UseCompatibleStateImageBehavior = False
        Me.lsvField_HoSo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 196
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ListView1.CheckBoxes = True
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.Location = New System.Drawing.Point(207, 68)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(170, 122)
        Me.ListView1.TabIndex = 124
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(202, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Các trường sắp xếp"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(2, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Các trường trong hồ sơ"
        '
        'btnDel_Field1
        '
        Me.btnDel_Field1.Enabled = False
        Me.btnDel_Field1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDel_Field1.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnDel_Field1.ForeColor = System.Drawing.Color.Brown
        Me.btnDel_Field1.Image = My.Resources.Resources.Remove
        Me.btnDel_Field1.Location = New System.Drawing.Point(172, 132)
        Me.btnDel_Field1.Name = "btnDel_Field1"
        Me.btnDel_Field1.Size = New System.Drawing.Size(30, 32)
        Me.btnDel_Field1.TabIndex = 126
        '
        'btnAdd_Field1
        '
        Me.btnAdd_Field1.Enabled = False
        Me.btnAdd_Field1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd_Field1.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAdd_Field1.ForeColor = System.Drawing.Color.Brown
        Me.btnAdd_Field1.Image = My.Resources.Resources.Add
        Me.btnAdd_Field1.Location = New System.Drawing.Point(172, 92)
        Me.btnAdd_Field1.Name = "btnAdd_Field1"
        Me.btnAdd_Field1.Size = New System.Drawing.Size(30, 32)
        Me.btnAdd_Field1.TabIndex = 125
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ListView2.CheckBoxes = True
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView2.Location = New System.Drawing.Point(618, 92)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(163, 96)
        Me.ListView2.TabIndex = 120
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(615, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 19)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Danh sách lớp đã chọn"
        '
        'lsvDS_Lop
        '
        Me.lsvDS_Lop.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lsvDS_Lop.CheckBoxes = True
        Me.lsvDS_Lop.FullRowSelect = True
        Me.lsvDS_Lop.GridLines = True
        Me.lsvDS_Lop.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvDS_Lop.Location = New System.Drawing.Point(392, 92)
        Me.lsvDS_Lop.Name = "lsvDS_Lop"
        Me.lsvDS_Lop.Size = New System.Drawing.Size(184, 96)
        Me.lsvDS_Lop.TabIndex = 119
        Me.lsvDS_Lop.UseCompatibleStateImageBehavior = False
        Me.lsvDS_Lop.View = System.Windows.Forms.View.Details
        '
        'btnDel_Field2
        '
        Me.btnDel_Field2.Enabled = False
        Me.btnDel_Field2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDel_Field2.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnDel_Field2.ForeColor = System.Drawing.Color.Brown
        Me.btnDel_Field2.Image = My.Resources.Resources.Remove
        Me.btnDel_Field2.Location = New System.Drawing.Point(582, 146)
        Me.btnDel_Field2.Name = "btnDel_Field2"
        Me.btnDel_Field2.Size = New System.Drawing.Size(30, 32)
        Me.btnDel_Field2.TabIndex = 122
        '
        'btnAdd_Field2
        '
        Me.btnAdd_Field2.Enabled = False
        Me.btnAdd_Field2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAdd_Field2.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAdd_Field2.ForeColor = System.Drawing.Color.Brown
        Me.btnAdd_Field2.Image = My.Resources.Resources.Add
        Me.btnAdd_Field2.Location = New System.Drawing.Point(582, 106)
        Me.btnAdd_Field2.Name = "btnAdd_Field2"
        Me.btnAdd_Field2.Size = New System.Drawing.Size(30, 32)
        Me.btnAdd_Field2.TabIndex = 121
        '
        'lblNum_sv2
        '
        Me.lblNum_sv2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNum_sv2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum_sv2.Location = New System.Drawing.Point(450, 554)
        Me.lblNum_sv2.Name = "lblNum_sv2"
        Me.lblNum_sv2.Size = New System.Drawing.Size(80, 19)
        Me.lblNum_sv2.TabIndex = 115
        Me.lblNum_sv2.Text = "0"
        '
        'lblSo_sv2
        '
        Me.lblSo_sv2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSo_sv2.Location = New System.Drawing.Point(406, 554)
        Me.lblSo_sv2.Name = "lblSo_sv2"
        Me.lblSo_sv2.Size = New System.Drawing.Size(44, 16)
        Me.lblSo_sv2.TabIndex = 114
        Me.lblSo_sv2.Text = "Số sv:"
        '
        'grdDanh_sach_Theolop
        '
        Me.grdDanh_sach_Theolop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDanh_sach_Theolop.CaptionVisible = False
        Me.grdDanh_sach_Theolop.DataMember = ""
        Me.grdDanh_sach_Theolop.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDanh_sach_Theolop.Location = New System.Drawing.Point(410, 219)
        Me.grdDanh_sach_Theolop.Name = "grdDanh_sach_Theolop"
        Me.grdDanh_sach_Theolop.Size = New System.Drawing.Size(376, 332)
        Me.grdDanh_sach_Theolop.TabIndex = 111
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Brown
        Me.Button1.Image = My.Resources.Resources.Remove
        Me.Button1.Location = New System.Drawing.Point(377, 349)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 32)
        Me.Button1.TabIndex = 107
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Marlett", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Brown
        Me.Button2.Image = My.Resources.Resources.Add
        Me.Button2.Location = New System.Drawing.Point(377, 309)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 32)
        Me.Button2.TabIndex = 106
        '
        'lblNum_sv1
        '
        Me.lblNum_sv1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNum_sv1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNum_sv1.Location = New System.Drawing.Point(82, 554)
        Me.lblNum_sv1.Name = "lblNum_sv1"
        Me.lblNum_sv1.Size = New System.Drawing.Size(80, 19)
        Me.lblNum_sv1.TabIndex = 109
        Me.lblNum_sv1.Text = "0"
        '
        'lblSo_sv1
        '
        Me.lblSo_sv1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSo_sv1.Location = New System.Drawing.Point(2, 554)
        Me.lblSo_sv1.Name = "lblSo_sv1"
        Me.lblSo_sv1.Size = New System.Drawing.Size(84, 16)
        Me.lblSo_sv1.TabIndex = 108
        Me.lblSo_sv1.Text = "Số sinh viên:"
        '
        'cmbField1
        '
        Me.cmbField1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbField1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbField1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbField1.ItemHeight = 16
        Me.cmbField1.Location = New System.Drawing.Point(2, 22)
        Me.cmbField1.Name = "cmbField1"
        Me.cmbField1.Size = New System.Drawing.Size(152, 24)
        Me.cmbField1.TabIndex = 103
        '
        'cmbValue1
        '
        Me.cmbValue1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbValue1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbValue1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbValue1.ItemHeight = 16
        Me.cmbValue1.Location = New System.Drawing.Point(250, 22)
        Me.cmbValue1.Name = "cmbValue1"
        Me.cmbValue1.Size = New System.Drawing.Size(128, 24)
        Me.cmbValue1.TabIndex = 105
        '
        'lblValues1
        '
        Me.lblValues1.AutoSize = True
        Me.lblValues1.BackColor = System.Drawing.Color.Transparent
        Me.lblValues1.Location = New System.Drawing.Point(250, 4)
        Me.lblValues1.Name = "lblValues1"
        Me.lblValues1.Size = New System.Drawing.Size(85, 13)
        Me.lblValues1.TabIndex = 118
        Me.lblValues1.Text = "Giá trị lọc dữ liệu"
        '
        'lblFields
        '
        Me.lblFields.AutoSize = True
        Me.lblFields.BackColor = System.Drawing.Color.Transparent
        Me.lblFields.Location = New System.Drawing.Point(2, 4)
        Me.lblFields.Name = "lblFields"
        Me.lblFields.Size = New System.Drawing.Size(110, 13)
        Me.lblFields.TabIndex = 116
        Me.lblFields.Text = "Các trường lọc dữ liệu"
        '
        'cmbOperator1
        '
        Me.cmbOperator1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbOperator1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOperator1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperator1.ItemHeight = 16
        Me.cmbOperator1.Location = New System.Drawing.Point(162, 22)
        Me.cmbOperator1.Name = "cmbOperator1"
        Me.cmbOperator1.Size = New System.Drawing.Size(80, 24)
        Me.cmbOperator1.TabIndex = 104
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(458, 189)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 24)
        Me.CheckBox1.TabIndex = 112
        Me.CheckBox1.Text = "Chọn tất cả"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(47, 191)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(107, 24)
        Me.CheckBox2.TabIndex = 113
        Me.CheckBox2.Text = "Chọn tất cả"
        '
        'lblOperators
        '
        Me.lblOperators.AutoSize = True
        Me.lblOperators.BackColor = System.Drawing.Color.Transparent
        Me.lblOperators.Location = New System.Drawing.Point(162, 4)
        Me.lblOperators.Name = "lblOperators"
        Me.lblOperators.Size = New System.Drawing.Size(44, 13)
        Me.lblOperators.TabIndex = 117
        Me.lblOperators.Text = "Toán tử"
        '
        'cmbCN
        '
        Me.cmbCN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCN.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCN.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCN.ItemHeight = 16
        Me.cmbCN.Location = New System.Drawing.Point(425, 29)
        Me.cmbCN.Name = "cmbCN"
        Me.cmbCN.Size = New System.Drawing.Size(179, 24)
        Me.cmbCN.TabIndex = 146
        '
        'cmbKhoaHoc
        '
        Me.cmbKhoaHoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbKhoaHoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKhoaHoc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKhoaHoc.ItemHeight = 16
        Me.cmbKhoaHoc.Location = New System.Drawing.Point(41, 29)
        Me.cmbKhoaHoc.Name = "cmbKhoaHoc"
        Me.cmbKhoaHoc.Size = New System.Drawing.Size(343, 24)
        Me.cmbKhoaHoc.TabIndex = 142
        '
        'cmbKhoa
        '
        Me.cmbKhoa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbKhoa.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbKhoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKhoa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKhoa.ItemHeight = 16
        Me.cmbKhoa.Location = New System.Drawing.Point(425, 4)
        Me.cmbKhoa.Name = "cmbKhoa"
        Me.cmbKhoa.Size = New System.Drawing.Size(179, 24)
        Me.cmbKhoa.TabIndex = 141
        '
        'cmbHe
        '
        Me.cmbHe.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbHe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHe.ItemHeight = 16
        Me.cmbHe.Location = New System.Drawing.Point(41, 4)
        Me.cmbHe.Name = "cmbHe"
        Me.cmbHe.Size = New System.Drawing.Size(343, 24)
        Me.cmbHe.TabIndex = 140
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(312, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(266, 20)
        Me.Label13.TabIndex = 149
        Me.Label13.Text = "Các trường sắp xếp"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbF1
        '
        Me.cmbF1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbF1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbF1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbF1.ItemHeight = 16
        Me.cmbF1.Location = New System.Drawing.Point(85, 28)
        Me.cmbF1.Name = "cmbF1"
        Me.cmbF1.Size = New System.Drawing.Size(187, 24)
        Me.cmbF1.TabIndex = 150
        '
        'cmbValue
        '
        Me.cmbValue.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbValue.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbValue.ItemHeight = 16
        Me.cmbValue.Location = New System.Drawing.Point(371, 28)
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(246, 21)
        Me.cmbValue.TabIndex = 152
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(371, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(202, 20)
        Me.Label14.TabIndex = 155
        Me.Label14.Text = "Giá trị lọc dữ liệu"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(85, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(187, 20)
        Me.Label15.TabIndex = 153
        Me.Label15.Text = "Các trường lọc dữ liệu"
        '
        'cmbOpera
        '
        Me.cmbOpera.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbOpera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOpera.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpera.ItemHeight = 16
        Me.cmbOpera.Location = New System.Drawing.Point(276, 28)
        Me.cmbOpera.Name = "cmbOpera"
        Me.cmbOpera.Size = New System.Drawing.Size(91, 24)
        Me.cmbOpera.TabIndex = 151
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(276, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 20)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "Toán tử"
        '
        'ErrPro
        '
        Me.ErrPro.ContainerControl = Me
        Me.ErrPro.DataMember = ""
        '
        'grdDsLopChon
        '
        Me.grdDsLopChon.AllowUserToAddRows = False
        Me.grdDsLopChon.AllowUserToDeleteRows = False
        Me.grdDsLopChon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDsLopChon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdDsLopChon.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDsLopChon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.grdDsLopChon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDsLopChon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Chon, Me.Ten_lop})
        Me.grdDsLopChon.Location = New System.Drawing.Point(4, 78)
        Me.grdDsLopChon.Name = "grdDsLopChon"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDsLopChon.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.grdDsLopChon.RowHeadersVisible = False
        Me.grdDsLopChon.Size = New System.Drawing.Size(600, 178)
        Me.grdDsLopChon.TabIndex = 156
        '
        'Chon
        '
        Me.Chon.DataPropertyName = "Chon"
        Me.Chon.FalseValue = "False"
        Me.Chon.HeaderText = "Chọn"
        Me.Chon.MinimumWidth = 50
        Me.Chon.Name = "Chon"
        Me.Chon.TrueValue = "True"
        Me.Chon.Width = 50
        '
        'Ten_lop
        '
        Me.Ten_lop.DataPropertyName = "Ten_lop"
        Me.Ten_lop.HeaderText = "Tên lớp"
        Me.Ten_lop.MinimumWidth = 280
        Me.Ten_lop.Name = "Ten_lop"
        Me.Ten_lop.ReadOnly = True
        Me.Ten_lop.Width = 280
        '
        'grdHoSo
        '
        Me.grdHoSo.AllowUserToAddRows = False
        Me.grdHoSo.AllowUserToDeleteRows = False
        Me.grdHoSo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdHoSo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHoSo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.grdHoSo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHoSo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.FieldName})
        Me.grdHoSo.Location = New System.Drawing.Point(4, 97)
        Me.grdHoSo.Name = "grdHoSo"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHoSo.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.grdHoSo.RowHeadersVisible = False
        Me.grdHoSo.Size = New System.Drawing.Size(268, 161)
        Me.grdHoSo.TabIndex = 157
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Chon"
        Me.DataGridViewCheckBoxColumn1.FalseValue = "0"
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.MinimumWidth = 20
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.TrueValue = "1"
        Me.DataGridViewCheckBoxColumn1.Width = 20
        '
        'FieldName
        '
        Me.FieldName.DataPropertyName = "FieldName"
        Me.FieldName.HeaderText = "Tên trường"
        Me.FieldName.MinimumWidth = 160
        Me.FieldName.Name = "FieldName"
        Me.FieldName.ReadOnly = True
        Me.FieldName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FieldName.Width = 160
        '
        'grdViewDanhSachChon
        '
        Me.grdViewDanhSachChon.AllowUserToAddRows = False
        Me.grdViewDanhSachChon.AllowUserToDeleteRows = False
        Me.grdViewDanhSachChon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewDanhSachChon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewDanhSachChon.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDanhSachChon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.grdViewDanhSachChon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewDanhSachChon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn3, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.TenHe, Me.TenNganh, Me.NgayNhapHoc})
        Me.grdViewDanhSachChon.Location = New System.Drawing.Point(4, 284)
        Me.grdViewDanhSachChon.Name = "grdViewDanhSachChon"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDanhSachChon.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.grdViewDanhSachChon.RowHeadersVisible = False
        Me.grdViewDanhSachChon.Size = New System.Drawing.Size(600, 256)
        Me.grdViewDanhSachChon.TabIndex = 159
        '
        'grdViewDanhSach
        '
        Me.grdViewDanhSach.AllowUserToAddRows = False
        Me.grdViewDanhSach.AllowUserToDeleteRows = False
        Me.grdViewDanhSach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdViewDanhSach.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewDanhSach.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDanhSach.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.grdViewDanhSach.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewDanhSach.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Ten_he, Me.Ten_nganh, Me.Ngay_nhap_hoc})
        Me.grdViewDanhSach.Location = New System.Drawing.Point(4, 286)
        Me.grdViewDanhSach.Name = "grdViewDanhSach"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDanhSach.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.grdViewDanhSach.RowHeadersVisible = False
        Me.grdViewDanhSach.Size = New System.Drawing.Size(613, 254)
        Me.grdViewDanhSach.TabIndex = 160
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(483, 262)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 20)
        Me.Label17.TabIndex = 161
        Me.Label17.Text = "Số sv :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSo_sv
        '
        Me.lblSo_sv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSo_sv.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_sv.ForeColor = System.Drawing.Color.Red
        Me.lblSo_sv.Location = New System.Drawing.Point(550, 262)
        Me.lblSo_sv.Name = "lblSo_sv"
        Me.lblSo_sv.Size = New System.Drawing.Size(67, 20)
        Me.lblSo_sv.TabIndex = 162
        Me.lblSo_sv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSo_sv_chon
        '
        Me.lblSo_sv_chon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSo_sv_chon.BackColor = System.Drawing.Color.Transparent
        Me.lblSo_sv_chon.ForeColor = System.Drawing.Color.Red
        Me.lblSo_sv_chon.Location = New System.Drawing.Point(555, 260)
        Me.lblSo_sv_chon.Name = "lblSo_sv_chon"
        Me.lblSo_sv_chon.Size = New System.Drawing.Size(49, 20)
        Me.lblSo_sv_chon.TabIndex = 164
        Me.lblSo_sv_chon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(471, 260)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 20)
        Me.Label19.TabIndex = 163
        Me.Label19.Text = "Số sv :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdHoSoSx
        '
        Me.grdHoSoSx.AllowUserToAddRows = False
        Me.grdHoSoSx.AllowUserToDeleteRows = False
        Me.grdHoSoSx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdHoSoSx.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHoSoSx.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.grdHoSoSx.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHoSoSx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn7})
        Me.grdHoSoSx.Location = New System.Drawing.Point(312, 97)
        Me.grdHoSoSx.Name = "grdHoSoSx"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHoSoSx.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.grdHoSoSx.RowHeadersVisible = False
        Me.grdHoSoSx.Size = New System.Drawing.Size(305, 161)
        Me.grdHoSoSx.TabIndex = 165
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.DataPropertyName = "Chon"
        Me.DataGridViewCheckBoxColumn4.FalseValue = "0"
        Me.DataGridViewCheckBoxColumn4.HeaderText = ""
        Me.DataGridViewCheckBoxColumn4.MinimumWidth = 20
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.TrueValue = "1"
        Me.DataGridViewCheckBoxColumn4.Width = 20
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FieldName"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tên trường"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 145
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 145
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(4, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(304, 20)
        Me.Label18.TabIndex = 166
        Me.Label18.Text = "Tiêu chí phân lớp"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkOld
        '
        Me.chkOld.BackColor = System.Drawing.Color.Transparent
        Me.chkOld.Location = New System.Drawing.Point(133, 262)
        Me.chkOld.Name = "chkOld"
        Me.chkOld.Size = New System.Drawing.Size(346, 20)
        Me.chkOld.TabIndex = 169
        Me.chkOld.Text = "Tìm theo kq trước"
        Me.chkOld.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(980, 550)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 22)
        Me.cmdDelete.StyleController = Me.LayoutControl1
        Me.cmdDelete.TabIndex = 255
        Me.cmdDelete.Text = "Xóa"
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdProcess)
        Me.LayoutControl1.Controls.Add(Me.cmdClose)
        Me.LayoutControl1.Controls.Add(Me.cmdAdd_lop)
        Me.LayoutControl1.Controls.Add(Me.cmdDelete)
        Me.LayoutControl1.Controls.Add(Me.LayoutControl3)
        Me.LayoutControl1.Controls.Add(Me.cmdSearch)
        Me.LayoutControl1.Controls.Add(Me.LayoutControl2)
        Me.LayoutControl1.Controls.Add(Me.cmdRemove1)
        Me.LayoutControl1.Controls.Add(Me.cmdAdd1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(307, 379, 312, 437)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1273, 574)
        Me.LayoutControl1.TabIndex = 260
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdProcess
        '
        Me.cmdProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdProcess.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcess.Appearance.Options.UseFont = True
        Me.cmdProcess.ImageIndex = 3
        Me.cmdProcess.ImageList = Me.ImgMain
        Me.cmdProcess.Location = New System.Drawing.Point(865, 550)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.Size = New System.Drawing.Size(111, 22)
        Me.cmdProcess.StyleController = Me.LayoutControl1
        Me.cmdProcess.TabIndex = 254
        Me.cmdProcess.Text = "Phân lớp"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(1195, 550)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(76, 22)
        Me.cmdClose.StyleController = Me.LayoutControl1
        Me.cmdClose.TabIndex = 253
        Me.cmdClose.Text = "Thoát"
        '
        'cmdAdd_lop
        '
        Me.cmdAdd_lop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd_lop.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd_lop.Appearance.Options.UseFont = True
        Me.cmdAdd_lop.ImageIndex = 0
        Me.cmdAdd_lop.ImageList = Me.ImgMain
        Me.cmdAdd_lop.Location = New System.Drawing.Point(1064, 550)
        Me.cmdAdd_lop.Name = "cmdAdd_lop"
        Me.cmdAdd_lop.Size = New System.Drawing.Size(127, 22)
        Me.cmdAdd_lop.StyleController = Me.LayoutControl1
        Me.cmdAdd_lop.TabIndex = 257
        Me.cmdAdd_lop.Text = "Thêm lớp mới"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.LabelControl3)
        Me.LayoutControl3.Controls.Add(Me.cmbHe)
        Me.LayoutControl3.Controls.Add(Me.cmbKhoa)
        Me.LayoutControl3.Controls.Add(Me.cmbKhoaHoc)
        Me.LayoutControl3.Controls.Add(Me.grdViewDanhSachChon)
        Me.LayoutControl3.Controls.Add(Me.cmbCN)
        Me.LayoutControl3.Controls.Add(Me.Label2)
        Me.LayoutControl3.Controls.Add(Me.Label19)
        Me.LayoutControl3.Controls.Add(Me.lblSo_sv_chon)
        Me.LayoutControl3.Controls.Add(Me.grdDsLopChon)
        Me.LayoutControl3.Controls.Add(Me.optAll2)
        Me.LayoutControl3.Location = New System.Drawing.Point(663, 2)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup2
        Me.LayoutControl3.Size = New System.Drawing.Size(608, 544)
        Me.LayoutControl3.TabIndex = 260
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(555, 54)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl3.StyleController = Me.LayoutControl3
        Me.LabelControl3.TabIndex = 165
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem33, Me.LayoutControlItem41})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 4
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(608, 544)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.cmbHe
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(384, 25)
        Me.LayoutControlItem10.Text = "Hệ"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(33, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.cmbKhoa
        Me.LayoutControlItem9.Location = New System.Drawing.Point(384, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(220, 25)
        Me.LayoutControlItem9.Text = "Khoa"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(33, 16)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.cmbKhoaHoc
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(384, 25)
        Me.LayoutControlItem11.Text = "Khóa"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(33, 16)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.cmbCN
        Me.LayoutControlItem12.Location = New System.Drawing.Point(384, 25)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(220, 25)
        Me.LayoutControlItem12.Text = "CN"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(33, 16)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.Label2
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(551, 24)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.grdDsLopChon
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(604, 182)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.optAll2
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(467, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lblSo_sv_chon
        Me.LayoutControlItem27.Location = New System.Drawing.Point(551, 256)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(53, 24)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.Label19
        Me.LayoutControlItem28.Location = New System.Drawing.Point(467, 256)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.grdViewDanhSachChon
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(604, 260)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.LabelControl3
        Me.LayoutControlItem41.Location = New System.Drawing.Point(551, 50)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(53, 24)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'cmdSearch
        '
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Appearance.Options.UseFont = True
        Me.cmdSearch.ImageIndex = 19
        Me.cmdSearch.ImageList = Me.ImgMain
        Me.cmdSearch.Location = New System.Drawing.Point(756, 550)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(105, 22)
        Me.cmdSearch.StyleController = Me.LayoutControl1
        Me.cmdSearch.TabIndex = 256
        Me.cmdSearch.Text = "Tìm kiếm"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.cmbValue2)
        Me.LayoutControl2.Controls.Add(Me.cmbOpera2)
        Me.LayoutControl2.Controls.Add(Me.cmbF2)
        Me.LayoutControl2.Controls.Add(Me.LabelControl7)
        Me.LayoutControl2.Controls.Add(Me.LabelControl6)
        Me.LayoutControl2.Controls.Add(Me.LabelControl5)
        Me.LayoutControl2.Controls.Add(Me.LabelControl2)
        Me.LayoutControl2.Controls.Add(Me.LabelControl1)
        Me.LayoutControl2.Controls.Add(Me.Label9)
        Me.LayoutControl2.Controls.Add(Me.btnRemove)
        Me.LayoutControl2.Controls.Add(Me.Label15)
        Me.LayoutControl2.Controls.Add(Me.cmbValue)
        Me.LayoutControl2.Controls.Add(Me.btnAdd)
        Me.LayoutControl2.Controls.Add(Me.grdViewDanhSach)
        Me.LayoutControl2.Controls.Add(Me.lblSo_sv)
        Me.LayoutControl2.Controls.Add(Me.chkOld)
        Me.LayoutControl2.Controls.Add(Me.cmbOpera)
        Me.LayoutControl2.Controls.Add(Me.grdHoSoSx)
        Me.LayoutControl2.Controls.Add(Me.Label17)
        Me.LayoutControl2.Controls.Add(Me.cmbF1)
        Me.LayoutControl2.Controls.Add(Me.cmbNam_nhap_hoc)
        Me.LayoutControl2.Controls.Add(Me.Label16)
        Me.LayoutControl2.Controls.Add(Me.Label14)
        Me.LayoutControl2.Controls.Add(Me.Label18)
        Me.LayoutControl2.Controls.Add(Me.Label13)
        Me.LayoutControl2.Controls.Add(Me.optAll1)
        Me.LayoutControl2.Controls.Add(Me.grdHoSo)
        Me.LayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45})
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(475, 373, 312, 437)
        Me.LayoutControl2.Root = Me.Root
        Me.LayoutControl2.Size = New System.Drawing.Size(621, 544)
        Me.LayoutControl2.TabIndex = 259
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'cmbValue2
        '
        Me.cmbValue2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbValue2.FormattingEnabled = True
        Me.cmbValue2.Location = New System.Drawing.Point(85, 73)
        Me.cmbValue2.Name = "cmbValue2"
        Me.cmbValue2.Size = New System.Drawing.Size(532, 21)
        Me.cmbValue2.TabIndex = 269
        Me.cmbValue2.Visible = False
        '
        'cmbOpera2
        '
        Me.cmbOpera2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOpera2.FormattingEnabled = True
        Me.cmbOpera2.Location = New System.Drawing.Point(85, 73)
        Me.cmbOpera2.Name = "cmbOpera2"
        Me.cmbOpera2.Size = New System.Drawing.Size(282, 24)
        Me.cmbOpera2.TabIndex = 268
        Me.cmbOpera2.Visible = False
        '
        'cmbF2
        '
        Me.cmbF2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbF2.Location = New System.Drawing.Point(85, 73)
        Me.cmbF2.Name = "cmbF2"
        Me.cmbF2.Size = New System.Drawing.Size(187, 24)
        Me.cmbF2.TabIndex = 267
        Me.cmbF2.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(85, 53)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(532, 16)
        Me.LabelControl7.StyleController = Me.LayoutControl2
        Me.LabelControl7.TabIndex = 265
        Me.LabelControl7.Text = "Giá trị lọc dữ liệu"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(85, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(282, 16)
        Me.LabelControl6.StyleController = Me.LayoutControl2
        Me.LabelControl6.TabIndex = 264
        Me.LabelControl6.Text = "Toán tử"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(85, 53)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(187, 16)
        Me.LabelControl5.StyleController = Me.LayoutControl2
        Me.LabelControl5.TabIndex = 263
        Me.LabelControl5.Text = "Các trường lọc dữ liệu"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(582, 73)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl2.StyleController = Me.LayoutControl2
        Me.LabelControl2.TabIndex = 261
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(577, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl2
        Me.LabelControl1.TabIndex = 260
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 20)
        Me.Label9.TabIndex = 259
        Me.Label9.Text = "Năm NH"
        '
        'btnRemove
        '
        Me.btnRemove.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Appearance.Options.UseFont = True
        Me.btnRemove.ImageIndex = 1
        Me.btnRemove.ImageList = Me.ImgMain
        Me.btnRemove.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRemove.Location = New System.Drawing.Point(276, 141)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(32, 22)
        Me.btnRemove.StyleController = Me.LayoutControl2
        Me.btnRemove.TabIndex = 253
        '
        'btnAdd
        '
        Me.btnAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Appearance.Options.UseFont = True
        Me.btnAdd.ImageIndex = 13
        Me.btnAdd.ImageList = Me.ImgMain
        Me.btnAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(276, 115)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 22)
        Me.btnAdd.StyleController = Me.LayoutControl2
        Me.btnAdd.TabIndex = 253
        '
        'cmbNam_nhap_hoc
        '
        Me.cmbNam_nhap_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_nhap_hoc.FormattingEnabled = True
        Me.cmbNam_nhap_hoc.Location = New System.Drawing.Point(4, 28)
        Me.cmbNam_nhap_hoc.Name = "cmbNam_nhap_hoc"
        Me.cmbNam_nhap_hoc.Size = New System.Drawing.Size(77, 24)
        Me.cmbNam_nhap_hoc.TabIndex = 258
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem2, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.EmptySpaceItem6})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 4
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.Root.Size = New System.Drawing.Size(621, 544)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Label15
        Me.LayoutControlItem2.Location = New System.Drawing.Point(81, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(191, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Label16
        Me.LayoutControlItem3.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(95, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Label14
        Me.LayoutControlItem4.Location = New System.Drawing.Point(367, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(206, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.cmbNam_nhap_hoc
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(81, 25)
        Me.LayoutControlItem5.Text = "Năm NH"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.cmbF1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(81, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(191, 25)
        Me.LayoutControlItem6.Text = "Trường lọc"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.cmbOpera
        Me.LayoutControlItem7.Location = New System.Drawing.Point(272, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(95, 25)
        Me.LayoutControlItem7.Text = "Toán tử"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.cmbValue
        Me.LayoutControlItem8.Location = New System.Drawing.Point(367, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(250, 25)
        Me.LayoutControlItem8.Text = "Giá trị"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.Label18
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.Label13
        Me.LayoutControlItem14.Location = New System.Drawing.Point(308, 69)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdHoSo
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(272, 165)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(272, 163)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(36, 95)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnAdd
        Me.LayoutControlItem16.Location = New System.Drawing.Point(272, 111)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnRemove
        Me.LayoutControlItem19.Location = New System.Drawing.Point(272, 137)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.grdHoSoSx
        Me.LayoutControlItem20.Location = New System.Drawing.Point(308, 93)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(309, 165)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.optAll1
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkOld
        Me.LayoutControlItem24.Location = New System.Drawing.Point(129, 258)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(350, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.Label17
        Me.LayoutControlItem25.Location = New System.Drawing.Point(479, 258)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(67, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lblSo_sv
        Me.LayoutControlItem29.Location = New System.Drawing.Point(546, 258)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(71, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.grdViewDanhSach
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(617, 258)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(272, 93)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(36, 18)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.Label9
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(81, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.LabelControl1
        Me.LayoutControlItem39.Location = New System.Drawing.Point(573, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(44, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.LabelControl2
        Me.LayoutControlItem40.Location = New System.Drawing.Point(578, 69)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(39, 24)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.LabelControl5
        Me.LayoutControlItem43.Location = New System.Drawing.Point(81, 49)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(191, 20)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.LabelControl6
        Me.LayoutControlItem44.Location = New System.Drawing.Point(81, 49)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(286, 20)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.LabelControl7
        Me.LayoutControlItem45.Location = New System.Drawing.Point(81, 49)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(536, 20)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.cmbF2
        Me.LayoutControlItem47.Location = New System.Drawing.Point(81, 69)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(191, 25)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.cmbOpera2
        Me.LayoutControlItem48.Location = New System.Drawing.Point(81, 69)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(286, 25)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.cmbValue2
        Me.LayoutControlItem49.Location = New System.Drawing.Point(81, 69)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(536, 25)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 49)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(617, 20)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'cmdRemove1
        '
        Me.cmdRemove1.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove1.Appearance.Options.UseFont = True
        Me.cmdRemove1.ImageIndex = 1
        Me.cmdRemove1.ImageList = Me.ImgMain
        Me.cmdRemove1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRemove1.Location = New System.Drawing.Point(627, 435)
        Me.cmdRemove1.Name = "cmdRemove1"
        Me.cmdRemove1.Size = New System.Drawing.Size(32, 22)
        Me.cmdRemove1.StyleController = Me.LayoutControl1
        Me.cmdRemove1.TabIndex = 253
        '
        'cmdAdd1
        '
        Me.cmdAdd1.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd1.Appearance.Options.UseFont = True
        Me.cmdAdd1.ImageIndex = 13
        Me.cmdAdd1.ImageList = Me.ImgMain
        Me.cmdAdd1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAdd1.Location = New System.Drawing.Point(627, 409)
        Me.cmdAdd1.Name = "cmdAdd1"
        Me.cmdAdd1.Size = New System.Drawing.Size(32, 22)
        Me.cmdAdd1.StyleController = Me.LayoutControl1
        Me.cmdAdd1.TabIndex = 253
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.EmptySpaceItem5, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 4
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1273, 574)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.LayoutControl2
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(625, 548)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.LayoutControl3
        Me.LayoutControlItem18.Location = New System.Drawing.Point(661, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(612, 548)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(625, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(36, 407)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(625, 459)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(36, 89)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmdAdd1
        Me.LayoutControlItem31.Location = New System.Drawing.Point(625, 407)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.cmdRemove1
        Me.LayoutControlItem32.Location = New System.Drawing.Point(625, 433)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(36, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.cmdSearch
        Me.LayoutControlItem34.Location = New System.Drawing.Point(754, 548)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.cmdProcess
        Me.LayoutControlItem35.Location = New System.Drawing.Point(863, 548)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(115, 26)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 548)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(754, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.cmdDelete
        Me.LayoutControlItem36.Location = New System.Drawing.Point(978, 548)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.cmdAdd_lop
        Me.LayoutControlItem37.Location = New System.Drawing.Point(1062, 548)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.cmdClose
        Me.LayoutControlItem38.Location = New System.Drawing.Point(1193, 548)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "Chon"
        Me.DataGridViewCheckBoxColumn2.FalseValue = "0"
        Me.DataGridViewCheckBoxColumn2.Frozen = True
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Chọn"
        Me.DataGridViewCheckBoxColumn2.MinimumWidth = 50
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.TrueValue = "1"
        Me.DataGridViewCheckBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Ho_ten"
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Họ tên"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 150
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Ngay_sinh"
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ngày sinh"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "SBD"
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Số BD"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 90
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'Ten_he
        '
        Me.Ten_he.DataPropertyName = "Ten_he"
        Me.Ten_he.Frozen = True
        Me.Ten_he.HeaderText = "Hệ TS"
        Me.Ten_he.MinimumWidth = 100
        Me.Ten_he.Name = "Ten_he"
        Me.Ten_he.ReadOnly = True
        '
        'Ten_nganh
        '
        Me.Ten_nganh.DataPropertyName = "Ten_nganh"
        Me.Ten_nganh.HeaderText = "Ngành TS"
        Me.Ten_nganh.MinimumWidth = 150
        Me.Ten_nganh.Name = "Ten_nganh"
        Me.Ten_nganh.ReadOnly = True
        Me.Ten_nganh.Width = 150
        '
        'Ngay_nhap_hoc
        '
        Me.Ngay_nhap_hoc.HeaderText = "Ngày nhập học"
        Me.Ngay_nhap_hoc.Name = "Ngay_nhap_hoc"
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.DataPropertyName = "Chon"
        Me.DataGridViewCheckBoxColumn3.FalseValue = "0"
        Me.DataGridViewCheckBoxColumn3.Frozen = True
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Chọn"
        Me.DataGridViewCheckBoxColumn3.MinimumWidth = 45
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.TrueValue = "1"
        Me.DataGridViewCheckBoxColumn3.Width = 45
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Ho_ten"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Họ tên"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 130
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Ngay_sinh"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ngày sinh"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SBD"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Số BD"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 75
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'TenHe
        '
        Me.TenHe.HeaderText = "Hệ TS"
        Me.TenHe.Name = "TenHe"
        '
        'TenNganh
        '
        Me.TenNganh.HeaderText = "Ngành TS"
        Me.TenNganh.Name = "TenNganh"
        '
        'NgayNhapHoc
        '
        Me.NgayNhapHoc.HeaderText = "Ngày nhập học"
        Me.NgayNhapHoc.Name = "NgayNhapHoc"
        '
        'lorlaVia_PhanLopChoSinhVien
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1273, 574)
        Me.Controls.Add(Me.LayoutControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.KeyPreview = True
        Me.Name = "lorlaVia_PhanLopChoSinhVien"
        Me.Text = "PHAN LOP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdDanh_sach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDanh_sach_Theolop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDsLopChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHoSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDanhSachChon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHoSoSx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
