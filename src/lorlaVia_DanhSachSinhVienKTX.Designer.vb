<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhSachSinhVienKTX
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_DanhSachSinhVienKTX))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.trvPhongHoc = New System.Windows.Forms.TreeView()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colso_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colten_tang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_sv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNam_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_gioi_tinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_SV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_Tang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_nha_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_DS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbID_Nha_ktx = New System.Windows.Forms.ComboBox()
        Me.cmbID_phong = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optTraPhong = New System.Windows.Forms.RadioButton()
        Me.optNhapChuyen = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGhi_chu_tra_phong = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGhi_chu_nhap_phong = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpNgay_tra_phong = New DevExpress.XtraEditors.DateEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpNgay_nhap_phong = New DevExpress.XtraEditors.DateEdit()
        Me.cmbHoc_ky = New System.Windows.Forms.ComboBox()
        Me.LabelOption1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbNam_nhap_hoc = New System.Windows.Forms.ComboBox()
        Me.txtSuc_chua = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDa_chua = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmdIn_DSSV_KTX = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTraPhong = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbPrintList = New System.Windows.Forms.ComboBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.chkCheckAll = New System.Windows.Forms.CheckBox()
        Me.chkDa_roi_KTX = New System.Windows.Forms.CheckBox()
        Me.cmdAddCB = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtGhi_chu_tra_phong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGhi_chu_nhap_phong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNgay_tra_phong.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNgay_tra_phong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNgay_nhap_phong.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNgay_nhap_phong.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.trvPhongHoc)
        Me.GroupBox1.Controls.Add(Me.cmdIn_DSSV_KTX)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 573)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Phòng KTX"
        '
        'trvPhongHoc
        '
        Me.trvPhongHoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.trvPhongHoc.Location = New System.Drawing.Point(7, 23)
        Me.trvPhongHoc.Name = "trvPhongHoc"
        Me.trvPhongHoc.Size = New System.Drawing.Size(242, 541)
        Me.trvPhongHoc.TabIndex = 0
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
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(203, 534)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(54, 30)
        Me.cmdDelete.TabIndex = 10
        Me.cmdDelete.Text = "Xóa"
        Me.cmdDelete.Visible = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.ImageIndex = 12
        Me.cmdEdit.ImageList = Me.ImgMain
        Me.cmdEdit.Location = New System.Drawing.Point(593, 545)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(111, 30)
        Me.cmdEdit.TabIndex = 8
        Me.cmdEdit.Text = "Chuyển phòng"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(1159, 545)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(77, 30)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "Thoát"
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.ImageIndex = 0
        Me.cmdAdd.ImageList = Me.ImgMain
        Me.cmdAdd.Location = New System.Drawing.Point(413, 545)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(78, 30)
        Me.cmdAdd.TabIndex = 6
        Me.cmdAdd.Text = "Thêm SV"
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.Location = New System.Drawing.Point(261, 44)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(977, 375)
        Me.grcDanhSach.TabIndex = 3
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.colID_phong_ktx, Me.colso_phong_ktx, Me.colten_tang, Me.colMa_sv, Me.colHo_ten, Me.colLop, Me.colNam_hoc, Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn3, Me.GridColumn5, Me.colID_gioi_tinh, Me.colID_SV, Me.colID_Tang, Me.colID_nha_ktx, Me.colID_DS, Me.GridColumn7})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        Me.grvDanhSach.OptionsView.ShowViewCaption = True
        Me.grvDanhSach.ViewCaption = "DANH SÁCH SINH VIÊN TRONG KTX"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Chọn"
        Me.GridColumn6.FieldName = "Chon"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 50
        '
        'colID_phong_ktx
        '
        Me.colID_phong_ktx.Caption = "ID_phong_ktx"
        Me.colID_phong_ktx.FieldName = "ID_phong_ktx"
        Me.colID_phong_ktx.Name = "colID_phong_ktx"
        Me.colID_phong_ktx.OptionsColumn.ReadOnly = True
        Me.colID_phong_ktx.Width = 62
        '
        'colso_phong_ktx
        '
        Me.colso_phong_ktx.Caption = "Phòng số"
        Me.colso_phong_ktx.FieldName = "so_phong_ktx"
        Me.colso_phong_ktx.Name = "colso_phong_ktx"
        Me.colso_phong_ktx.OptionsColumn.ReadOnly = True
        Me.colso_phong_ktx.Visible = True
        Me.colso_phong_ktx.VisibleIndex = 1
        Me.colso_phong_ktx.Width = 53
        '
        'colten_tang
        '
        Me.colten_tang.Caption = "Tầng"
        Me.colten_tang.FieldName = "Ten_tang"
        Me.colten_tang.Name = "colten_tang"
        Me.colten_tang.OptionsColumn.ReadOnly = True
        Me.colten_tang.Visible = True
        Me.colten_tang.VisibleIndex = 2
        Me.colten_tang.Width = 40
        '
        'colMa_sv
        '
        Me.colMa_sv.Caption = "Mã SV"
        Me.colMa_sv.FieldName = "Ma_sv"
        Me.colMa_sv.Name = "colMa_sv"
        Me.colMa_sv.OptionsColumn.ReadOnly = True
        Me.colMa_sv.Visible = True
        Me.colMa_sv.VisibleIndex = 3
        Me.colMa_sv.Width = 100
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.OptionsColumn.ReadOnly = True
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 4
        Me.colHo_ten.Width = 200
        '
        'colLop
        '
        Me.colLop.Caption = "Lớp"
        Me.colLop.FieldName = "Ten_lop"
        Me.colLop.Name = "colLop"
        Me.colLop.OptionsColumn.ReadOnly = True
        Me.colLop.Visible = True
        Me.colLop.VisibleIndex = 5
        '
        'colNam_hoc
        '
        Me.colNam_hoc.Caption = "Năm học"
        Me.colNam_hoc.FieldName = "Nam_hoc"
        Me.colNam_hoc.Name = "colNam_hoc"
        Me.colNam_hoc.OptionsColumn.ReadOnly = True
        Me.colNam_hoc.Visible = True
        Me.colNam_hoc.VisibleIndex = 6
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Học kỳ"
        Me.GridColumn1.FieldName = "Hoc_ky"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 7
        Me.GridColumn1.Width = 50
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ngày nhập phòng"
        Me.GridColumn2.FieldName = "Ngay_nhap_phong"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 8
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Ghi chú nhập phòng"
        Me.GridColumn4.FieldName = "Ghi_chu_nhap_phong"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 9
        Me.GridColumn4.Width = 100
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Ngày trả phòng"
        Me.GridColumn3.FieldName = "Ngay_tra_phong"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 10
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Ghi chú trả phòng"
        Me.GridColumn5.FieldName = "Ghi_chu_tra_phong"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 11
        Me.GridColumn5.Width = 113
        '
        'colID_gioi_tinh
        '
        Me.colID_gioi_tinh.Caption = "ID_gioi_tinh"
        Me.colID_gioi_tinh.FieldName = "ID_gioi_tinh"
        Me.colID_gioi_tinh.Name = "colID_gioi_tinh"
        '
        'colID_SV
        '
        Me.colID_SV.Caption = "ID_SV"
        Me.colID_SV.FieldName = "ID_SV"
        Me.colID_SV.Name = "colID_SV"
        '
        'colID_Tang
        '
        Me.colID_Tang.Caption = "ID_Tang"
        Me.colID_Tang.FieldName = "ID_Tang"
        Me.colID_Tang.Name = "colID_Tang"
        '
        'colID_nha_ktx
        '
        Me.colID_nha_ktx.Caption = "ID_nha_ktx"
        Me.colID_nha_ktx.FieldName = "ID_nha_ktx"
        Me.colID_nha_ktx.Name = "colID_nha_ktx"
        '
        'colID_DS
        '
        Me.colID_DS.Caption = "ID_DS"
        Me.colID_DS.FieldName = "ID_DS"
        Me.colID_DS.Name = "colID_DS"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Ghi chú chuyển phòng"
        Me.GridColumn7.FieldName = "Ghi_chu"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 12
        Me.GridColumn7.Width = 100
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Appearance.Options.UseFont = True
        Me.cmdRefresh.Image = My.Resources.Resources.ChuyenLop
        Me.cmdRefresh.ImageIndex = 0
        Me.cmdRefresh.ImageList = Me.ImgMain
        Me.cmdRefresh.Location = New System.Drawing.Point(336, 545)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(71, 30)
        Me.cmdRefresh.TabIndex = 5
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmbID_Nha_ktx
        '
        Me.cmbID_Nha_ktx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_Nha_ktx.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_Nha_ktx.FormattingEnabled = True
        Me.cmbID_Nha_ktx.Location = New System.Drawing.Point(412, 22)
        Me.cmbID_Nha_ktx.Name = "cmbID_Nha_ktx"
        Me.cmbID_Nha_ktx.Size = New System.Drawing.Size(80, 24)
        Me.cmbID_Nha_ktx.TabIndex = 281
        '
        'cmbID_phong
        '
        Me.cmbID_phong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_phong.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_phong.FormattingEnabled = True
        Me.cmbID_phong.Location = New System.Drawing.Point(567, 22)
        Me.cmbID_phong.Name = "cmbID_phong"
        Me.cmbID_phong.Size = New System.Drawing.Size(107, 24)
        Me.cmbID_phong.TabIndex = 279
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.optTraPhong)
        Me.GroupBox2.Controls.Add(Me.optNhapChuyen)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtGhi_chu_tra_phong)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtGhi_chu_nhap_phong)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtpNgay_tra_phong)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.dtpNgay_nhap_phong)
        Me.GroupBox2.Controls.Add(Me.cmbHoc_ky)
        Me.GroupBox2.Controls.Add(Me.LabelOption1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbNam_nhap_hoc)
        Me.GroupBox2.Controls.Add(Me.cmbID_Nha_ktx)
        Me.GroupBox2.Controls.Add(Me.cmbID_phong)
        Me.GroupBox2.Controls.Add(Me.txtSuc_chua)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtDa_chua)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(263, 425)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(973, 114)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Thông tin nhập - chuyển - trả phòng cho sinh viên"
        '
        'optTraPhong
        '
        Me.optTraPhong.AutoSize = True
        Me.optTraPhong.Location = New System.Drawing.Point(6, 84)
        Me.optTraPhong.Name = "optTraPhong"
        Me.optTraPhong.Size = New System.Drawing.Size(95, 23)
        Me.optTraPhong.TabIndex = 300
        Me.optTraPhong.Text = "Trả phòng: "
        Me.optTraPhong.UseVisualStyleBackColor = True
        '
        'optNhapChuyen
        '
        Me.optNhapChuyen.AutoSize = True
        Me.optNhapChuyen.Checked = True
        Me.optNhapChuyen.Location = New System.Drawing.Point(6, 55)
        Me.optNhapChuyen.Name = "optNhapChuyen"
        Me.optNhapChuyen.Size = New System.Drawing.Size(155, 23)
        Me.optNhapChuyen.TabIndex = 299
        Me.optNhapChuyen.TabStop = True
        Me.optNhapChuyen.Text = "Nhập/chuyển phòng: "
        Me.optNhapChuyen.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(504, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 19)
        Me.Label7.TabIndex = 298
        Me.Label7.Text = "Phòng: "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(343, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 19)
        Me.Label6.TabIndex = 297
        Me.Label6.Text = "Tòa nhà: "
        '
        'txtGhi_chu_tra_phong
        '
        Me.txtGhi_chu_tra_phong.Location = New System.Drawing.Point(412, 85)
        Me.txtGhi_chu_tra_phong.Name = "txtGhi_chu_tra_phong"
        Me.txtGhi_chu_tra_phong.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGhi_chu_tra_phong.Properties.Appearance.Options.UseFont = True
        Me.txtGhi_chu_tra_phong.Size = New System.Drawing.Size(554, 22)
        Me.txtGhi_chu_tra_phong.TabIndex = 296
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 19)
        Me.Label5.TabIndex = 295
        Me.Label5.Text = "Ghi chú: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(343, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 19)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "Ghi chú: "
        '
        'txtGhi_chu_nhap_phong
        '
        Me.txtGhi_chu_nhap_phong.Location = New System.Drawing.Point(412, 57)
        Me.txtGhi_chu_nhap_phong.Name = "txtGhi_chu_nhap_phong"
        Me.txtGhi_chu_nhap_phong.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGhi_chu_nhap_phong.Properties.Appearance.Options.UseFont = True
        Me.txtGhi_chu_nhap_phong.Size = New System.Drawing.Size(554, 22)
        Me.txtGhi_chu_nhap_phong.TabIndex = 293
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 19)
        Me.Label3.TabIndex = 292
        Me.Label3.Text = "Ngày: "
        '
        'dtpNgay_tra_phong
        '
        Me.dtpNgay_tra_phong.EditValue = Nothing
        Me.dtpNgay_tra_phong.Location = New System.Drawing.Point(223, 85)
        Me.dtpNgay_tra_phong.Name = "dtpNgay_tra_phong"
        Me.dtpNgay_tra_phong.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgay_tra_phong.Properties.Appearance.Options.UseFont = True
        Me.dtpNgay_tra_phong.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNgay_tra_phong.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNgay_tra_phong.Size = New System.Drawing.Size(100, 22)
        Me.dtpNgay_tra_phong.TabIndex = 291
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(168, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 19)
        Me.Label1.TabIndex = 290
        Me.Label1.Text = "Ngày: "
        '
        'dtpNgay_nhap_phong
        '
        Me.dtpNgay_nhap_phong.EditValue = Nothing
        Me.dtpNgay_nhap_phong.Location = New System.Drawing.Point(223, 59)
        Me.dtpNgay_nhap_phong.Name = "dtpNgay_nhap_phong"
        Me.dtpNgay_nhap_phong.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgay_nhap_phong.Properties.Appearance.Options.UseFont = True
        Me.dtpNgay_nhap_phong.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNgay_nhap_phong.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNgay_nhap_phong.Size = New System.Drawing.Size(100, 22)
        Me.dtpNgay_nhap_phong.TabIndex = 289
        '
        'cmbHoc_ky
        '
        Me.cmbHoc_ky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoc_ky.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHoc_ky.ItemHeight = 16
        Me.cmbHoc_ky.Items.AddRange(New Object() {"1", "2"})
        Me.cmbHoc_ky.Location = New System.Drawing.Point(223, 24)
        Me.cmbHoc_ky.Name = "cmbHoc_ky"
        Me.cmbHoc_ky.Size = New System.Drawing.Size(37, 24)
        Me.cmbHoc_ky.TabIndex = 288
        '
        'LabelOption1
        '
        Me.LabelOption1.BackColor = System.Drawing.Color.Transparent
        Me.LabelOption1.Location = New System.Drawing.Point(162, 24)
        Me.LabelOption1.Name = "LabelOption1"
        Me.LabelOption1.Size = New System.Drawing.Size(60, 24)
        Me.LabelOption1.TabIndex = 287
        Me.LabelOption1.Text = "Học kỳ:"
        Me.LabelOption1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 19)
        Me.Label2.TabIndex = 284
        Me.Label2.Text = "Năm:"
        '
        'cmbNam_nhap_hoc
        '
        Me.cmbNam_nhap_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_nhap_hoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNam_nhap_hoc.FormattingEnabled = True
        Me.cmbNam_nhap_hoc.Location = New System.Drawing.Point(45, 24)
        Me.cmbNam_nhap_hoc.Name = "cmbNam_nhap_hoc"
        Me.cmbNam_nhap_hoc.Size = New System.Drawing.Size(92, 24)
        Me.cmbNam_nhap_hoc.TabIndex = 283
        '
        'txtSuc_chua
        '
        Me.txtSuc_chua.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuc_chua.Location = New System.Drawing.Point(818, 25)
        Me.txtSuc_chua.Name = "txtSuc_chua"
        Me.txtSuc_chua.ReadOnly = True
        Me.txtSuc_chua.Size = New System.Drawing.Size(24, 23)
        Me.txtSuc_chua.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(688, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 17)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Số SV tối đa/phòng"
        '
        'txtDa_chua
        '
        Me.txtDa_chua.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDa_chua.Location = New System.Drawing.Point(941, 26)
        Me.txtDa_chua.Name = "txtDa_chua"
        Me.txtDa_chua.ReadOnly = True
        Me.txtDa_chua.Size = New System.Drawing.Size(25, 23)
        Me.txtDa_chua.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(851, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 17)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Số SV đã ở: "
        '
        'cmdIn_DSSV_KTX
        '
        Me.cmdIn_DSSV_KTX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIn_DSSV_KTX.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIn_DSSV_KTX.Appearance.Options.UseFont = True
        Me.cmdIn_DSSV_KTX.ImageIndex = 16
        Me.cmdIn_DSSV_KTX.ImageList = Me.ImgMain
        Me.cmdIn_DSSV_KTX.Location = New System.Drawing.Point(147, 537)
        Me.cmdIn_DSSV_KTX.Name = "cmdIn_DSSV_KTX"
        Me.cmdIn_DSSV_KTX.Size = New System.Drawing.Size(104, 30)
        Me.cmdIn_DSSV_KTX.TabIndex = 278
        Me.cmdIn_DSSV_KTX.Text = "In DSSV KTX"
        Me.cmdIn_DSSV_KTX.Visible = False
        '
        'cmdTraPhong
        '
        Me.cmdTraPhong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTraPhong.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTraPhong.Appearance.Options.UseFont = True
        Me.cmdTraPhong.ImageIndex = 0
        Me.cmdTraPhong.ImageList = Me.ImgMain
        Me.cmdTraPhong.Location = New System.Drawing.Point(710, 545)
        Me.cmdTraPhong.Name = "cmdTraPhong"
        Me.cmdTraPhong.Size = New System.Drawing.Size(83, 30)
        Me.cmdTraPhong.TabIndex = 9
        Me.cmdTraPhong.Text = "Trả phòng"
        '
        'cmbPrintList
        '
        Me.cmbPrintList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPrintList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintList.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrintList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPrintList.FormattingEnabled = True
        Me.cmbPrintList.Items.AddRange(New Object() {"In báo cáo", "Danh sách sinh viên ở KTX", "Giấy chứng nhận sinh viên", "Giấy chứng nhận học viên cao học", "Giấy chứng nhận học viên tại chức", "Biên bản bàn giao", "Biên bản mất mát", "Biên bản vi phạm nội quy", "Đơn đăng ký ở KTX", "Đơn xi thôi ở KTX"})
        Me.cmbPrintList.Location = New System.Drawing.Point(886, 545)
        Me.cmbPrintList.Name = "cmbPrintList"
        Me.cmbPrintList.Size = New System.Drawing.Size(267, 27)
        Me.cmbPrintList.TabIndex = 10
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'chkCheckAll
        '
        Me.chkCheckAll.AutoSize = True
        Me.chkCheckAll.Location = New System.Drawing.Point(263, 12)
        Me.chkCheckAll.Name = "chkCheckAll"
        Me.chkCheckAll.Size = New System.Drawing.Size(98, 23)
        Me.chkCheckAll.TabIndex = 1
        Me.chkCheckAll.Text = "Chọn tất cả"
        Me.chkCheckAll.UseVisualStyleBackColor = True
        '
        'chkDa_roi_KTX
        '
        Me.chkDa_roi_KTX.AutoSize = True
        Me.chkDa_roi_KTX.Location = New System.Drawing.Point(388, 12)
        Me.chkDa_roi_KTX.Name = "chkDa_roi_KTX"
        Me.chkDa_roi_KTX.Size = New System.Drawing.Size(234, 23)
        Me.chkDa_roi_KTX.TabIndex = 2
        Me.chkDa_roi_KTX.Text = "Danh sách sinh đã trả phòng KTX"
        Me.chkDa_roi_KTX.UseVisualStyleBackColor = True
        '
        'cmdAddCB
        '
        Me.cmdAddCB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddCB.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddCB.Appearance.Options.UseFont = True
        Me.cmdAddCB.ImageIndex = 0
        Me.cmdAddCB.ImageList = Me.ImgMain
        Me.cmdAddCB.Location = New System.Drawing.Point(498, 545)
        Me.cmdAddCB.Name = "cmdAddCB"
        Me.cmdAddCB.Size = New System.Drawing.Size(88, 30)
        Me.cmdAddCB.TabIndex = 7
        Me.cmdAddCB.Text = "Thêm CB"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageIndex = 0
        Me.SimpleButton1.ImageList = Me.ImgMain
        Me.SimpleButton1.Location = New System.Drawing.Point(799, 545)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(81, 30)
        Me.SimpleButton1.TabIndex = 279
        Me.SimpleButton1.Text = "Sao lưu"
        Me.SimpleButton1.Visible = False
        '
        'lorlaVia_DanhSachSinhVienKTX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1241, 578)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.cmdAddCB)
        Me.Controls.Add(Me.chkDa_roi_KTX)
        Me.Controls.Add(Me.chkCheckAll)
        Me.Controls.Add(Me.cmbPrintList)
        Me.Controls.Add(Me.cmdTraPhong)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "lorlaVia_DanhSachSinhVienKTX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DANH SÁCH SINH VIÊN KÝ TÚC XÁ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtGhi_chu_tra_phong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGhi_chu_nhap_phong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNgay_tra_phong.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNgay_tra_phong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNgay_nhap_phong.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNgay_nhap_phong.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents trvPhongHoc As System.Windows.Forms.TreeView
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colso_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colten_tang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMa_sv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNam_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbID_Nha_ktx As System.Windows.Forms.ComboBox
    Friend WithEvents cmbID_phong As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbNam_nhap_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents txtSuc_chua As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDa_chua As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents colID_gioi_tinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_SV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_Tang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_nha_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_DS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdIn_DSSV_KTX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbHoc_ky As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOption1 As System.Windows.Forms.Label
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpNgay_nhap_phong As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpNgay_tra_phong As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtGhi_chu_tra_phong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtGhi_chu_nhap_phong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdTraPhong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbPrintList As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents chkCheckAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkDa_roi_KTX As System.Windows.Forms.CheckBox
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents optNhapChuyen As System.Windows.Forms.RadioButton
    Friend WithEvents optTraPhong As System.Windows.Forms.RadioButton
    Friend WithEvents cmdAddCB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
