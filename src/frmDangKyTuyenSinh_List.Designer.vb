<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDangKyTuyenSinh_List
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDangKyTuyenSinh_List))
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_ho_so = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNoi_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKhu_vuc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTong_diem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDoi_tuong = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lookUpGioiTinh = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIn = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBoSung_HoSo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLietKe = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSua_HoSo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbNam = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbSoHoSo = New System.Windows.Forms.Label()
        Me.btImportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbID_chuyen_nganh = New System.Windows.Forms.ComboBox()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookUpGioiTinh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.Location = New System.Drawing.Point(5, 75)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lookUpGioiTinh})
        Me.grcDanhSach.Size = New System.Drawing.Size(1231, 455)
        Me.grcDanhSach.TabIndex = 222
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Appearance.HeaderPanel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvDanhSach.Appearance.HeaderPanel.Options.UseFont = True
        Me.grvDanhSach.Appearance.Row.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grvDanhSach.Appearance.Row.Options.UseFont = True
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnID, Me.colMa_ho_so, Me.colHo_ten, Me.colNgay_sinh, Me.colNoi_sinh, Me.colKhu_vuc, Me.colTong_diem, Me.GridColumn1, Me.GridColumn2, Me.colDoi_tuong, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.IndicatorWidth = 50
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ColumnAutoWidth = False
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        '
        'ColumnID
        '
        Me.ColumnID.Caption = "GridColumn1"
        Me.ColumnID.FieldName = "ID_sv"
        Me.ColumnID.Name = "ColumnID"
        '
        'colMa_ho_so
        '
        Me.colMa_ho_so.Caption = "Mã hồ sơ"
        Me.colMa_ho_so.FieldName = "Ma_ho_so"
        Me.colMa_ho_so.Name = "colMa_ho_so"
        Me.colMa_ho_so.OptionsColumn.ReadOnly = True
        Me.colMa_ho_so.Width = 55
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.OptionsColumn.ReadOnly = True
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 2
        Me.colHo_ten.Width = 84
        '
        'colNgay_sinh
        '
        Me.colNgay_sinh.Caption = "Ngày sinh"
        Me.colNgay_sinh.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colNgay_sinh.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNgay_sinh.FieldName = "Ngay_sinh"
        Me.colNgay_sinh.Name = "colNgay_sinh"
        Me.colNgay_sinh.OptionsColumn.ReadOnly = True
        Me.colNgay_sinh.Visible = True
        Me.colNgay_sinh.VisibleIndex = 4
        Me.colNgay_sinh.Width = 52
        '
        'colNoi_sinh
        '
        Me.colNoi_sinh.Caption = "Địa chỉ"
        Me.colNoi_sinh.FieldName = "Dia_chi_tt"
        Me.colNoi_sinh.Name = "colNoi_sinh"
        Me.colNoi_sinh.OptionsColumn.ReadOnly = True
        Me.colNoi_sinh.Visible = True
        Me.colNoi_sinh.VisibleIndex = 7
        Me.colNoi_sinh.Width = 52
        '
        'colKhu_vuc
        '
        Me.colKhu_vuc.Caption = "Khu vực"
        Me.colKhu_vuc.FieldName = "Ma_kv"
        Me.colKhu_vuc.Name = "colKhu_vuc"
        Me.colKhu_vuc.OptionsColumn.ReadOnly = True
        '
        'colTong_diem
        '
        Me.colTong_diem.Caption = "Tổng điểm"
        Me.colTong_diem.FieldName = "Tong_diem"
        Me.colTong_diem.Name = "colTong_diem"
        Me.colTong_diem.OptionsColumn.ReadOnly = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Chuyên ngành"
        Me.GridColumn1.FieldName = "Chuyen_nganh"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Khoa"
        Me.GridColumn2.FieldName = "Ten_khoa"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        '
        'colDoi_tuong
        '
        Me.colDoi_tuong.Caption = "Đối tượng"
        Me.colDoi_tuong.FieldName = "Ten_dt"
        Me.colDoi_tuong.Name = "colDoi_tuong"
        Me.colDoi_tuong.OptionsColumn.ReadOnly = True
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Giới tính"
        Me.GridColumn3.FieldName = "Gioi_tinh"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Dân tộc"
        Me.GridColumn4.FieldName = "Dan_toc"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Năm công tác"
        Me.GridColumn5.FieldName = "Nam_cong_tac"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 8
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Trường TN"
        Me.GridColumn6.FieldName = "Ten_truong"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 9
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Hệ TN"
        Me.GridColumn7.FieldName = "Ten_he"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 10
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Ngành TN"
        Me.GridColumn8.FieldName = "Ten_nganh"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 11
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Năm TN"
        Me.GridColumn9.FieldName = "Nam_TN"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 12
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ngoại ngữ"
        Me.GridColumn10.FieldName = "Ngoai_ngu"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 13
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Ghi chú"
        Me.GridColumn11.FieldName = "Ghi_chu"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 14
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Nơi sinh"
        Me.GridColumn12.FieldName = "Noi_sinh"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Cơ quan"
        Me.GridColumn13.FieldName = "Co_quan"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 6
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Mã hồ sơ"
        Me.GridColumn14.FieldName = "Ma_ho_so"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'lookUpGioiTinh
        '
        Me.lookUpGioiTinh.AutoHeight = False
        Me.lookUpGioiTinh.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookUpGioiTinh.DisplayMember = "Gioi_tinh"
        Me.lookUpGioiTinh.Name = "lookUpGioiTinh"
        Me.lookUpGioiTinh.ValueMember = "ID_gioi_tinh"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(138, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1020, 29)
        Me.Label1.TabIndex = 285
        Me.Label1.Text = "DANH SÁCH HỒ SƠ ĐĂNG KÝ TUYỂN SINH"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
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
        Me.cmdDelete.Location = New System.Drawing.Point(1036, 536)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(97, 25)
        Me.cmdDelete.TabIndex = 295
        Me.cmdDelete.Text = "Xóa"
        '
        'cmdIn
        '
        Me.cmdIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIn.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIn.Appearance.Options.UseFont = True
        Me.cmdIn.ImageIndex = 16
        Me.cmdIn.ImageList = Me.ImgMain
        Me.cmdIn.Location = New System.Drawing.Point(1137, 536)
        Me.cmdIn.Name = "cmdIn"
        Me.cmdIn.Size = New System.Drawing.Size(97, 25)
        Me.cmdIn.TabIndex = 296
        Me.cmdIn.Text = "In báo cáo"
        Me.cmdIn.Visible = False
        '
        'cmdBoSung_HoSo
        '
        Me.cmdBoSung_HoSo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBoSung_HoSo.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBoSung_HoSo.Appearance.Options.UseFont = True
        Me.cmdBoSung_HoSo.ImageIndex = 3
        Me.cmdBoSung_HoSo.ImageList = Me.ImgMain
        Me.cmdBoSung_HoSo.Location = New System.Drawing.Point(830, 536)
        Me.cmdBoSung_HoSo.Name = "cmdBoSung_HoSo"
        Me.cmdBoSung_HoSo.Size = New System.Drawing.Size(97, 25)
        Me.cmdBoSung_HoSo.TabIndex = 293
        Me.cmdBoSung_HoSo.Text = "Thêm hồ sơ"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Appearance.Options.UseFont = True
        Me.cmdExit.ImageIndex = 7
        Me.cmdExit.ImageList = Me.ImgMain
        Me.cmdExit.Location = New System.Drawing.Point(1139, 536)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(97, 25)
        Me.cmdExit.TabIndex = 292
        Me.cmdExit.Text = "Thoát"
        '
        'cmdLietKe
        '
        Me.cmdLietKe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLietKe.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLietKe.Appearance.Options.UseFont = True
        Me.cmdLietKe.ImageIndex = 10
        Me.cmdLietKe.ImageList = Me.ImgMain
        Me.cmdLietKe.Location = New System.Drawing.Point(727, 536)
        Me.cmdLietKe.Name = "cmdLietKe"
        Me.cmdLietKe.Size = New System.Drawing.Size(97, 25)
        Me.cmdLietKe.TabIndex = 294
        Me.cmdLietKe.Text = "Làm mới"
        '
        'cmdSua_HoSo
        '
        Me.cmdSua_HoSo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSua_HoSo.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSua_HoSo.Appearance.Options.UseFont = True
        Me.cmdSua_HoSo.ImageIndex = 1
        Me.cmdSua_HoSo.ImageList = Me.ImgMain
        Me.cmdSua_HoSo.Location = New System.Drawing.Point(933, 536)
        Me.cmdSua_HoSo.Name = "cmdSua_HoSo"
        Me.cmdSua_HoSo.Size = New System.Drawing.Size(97, 25)
        Me.cmdSua_HoSo.TabIndex = 300
        Me.cmdSua_HoSo.Text = "Sửa hồ sơ"
        '
        'cmbNam
        '
        Me.cmbNam.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbNam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbNam.ForeColor = System.Drawing.Color.Navy
        Me.cmbNam.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbNam.Items.AddRange(New Object() {"Tiếng Anh", "Tiếng Pháp", "Tiếng Nga", "Tiếng Trung", "Tiếng Nhật"})
        Me.cmbNam.Location = New System.Drawing.Point(181, 45)
        Me.cmbNam.MaxDropDownItems = 5
        Me.cmbNam.MaxLength = 30
        Me.cmbNam.Name = "cmbNam"
        Me.cmbNam.Size = New System.Drawing.Size(149, 24)
        Me.cmbNam.TabIndex = 301
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(55, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 302
        Me.Label3.Text = "Năm tuyển sinh"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(1032, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 19)
        Me.Label4.TabIndex = 305
        Me.Label4.Text = "Số hồ sơ đã đăng ký: "
        '
        'lbSoHoSo
        '
        Me.lbSoHoSo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSoHoSo.AutoSize = True
        Me.lbSoHoSo.BackColor = System.Drawing.Color.Transparent
        Me.lbSoHoSo.ForeColor = System.Drawing.Color.Red
        Me.lbSoHoSo.Location = New System.Drawing.Point(1169, 53)
        Me.lbSoHoSo.Name = "lbSoHoSo"
        Me.lbSoHoSo.Size = New System.Drawing.Size(17, 19)
        Me.lbSoHoSo.TabIndex = 306
        Me.lbSoHoSo.Text = "6"
        '
        'btImportExcel
        '
        Me.btImportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btImportExcel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btImportExcel.Appearance.Options.UseFont = True
        Me.btImportExcel.ImageIndex = 0
        Me.btImportExcel.ImageList = Me.ImgMain
        Me.btImportExcel.Location = New System.Drawing.Point(564, 536)
        Me.btImportExcel.Name = "btImportExcel"
        Me.btImportExcel.Size = New System.Drawing.Size(154, 25)
        Me.btImportExcel.TabIndex = 307
        Me.btImportExcel.Text = "Import dữ liệu"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(363, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 302
        Me.Label2.Text = "Chuyên ngành"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_chuyen_nganh
        '
        Me.cmbID_chuyen_nganh.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_chuyen_nganh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_chuyen_nganh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbID_chuyen_nganh.ForeColor = System.Drawing.Color.Navy
        Me.cmbID_chuyen_nganh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbID_chuyen_nganh.Items.AddRange(New Object() {"Tiếng Anh", "Tiếng Pháp", "Tiếng Nga", "Tiếng Trung", "Tiếng Nhật"})
        Me.cmbID_chuyen_nganh.Location = New System.Drawing.Point(489, 45)
        Me.cmbID_chuyen_nganh.MaxDropDownItems = 5
        Me.cmbID_chuyen_nganh.MaxLength = 30
        Me.cmbID_chuyen_nganh.Name = "cmbID_chuyen_nganh"
        Me.cmbID_chuyen_nganh.Size = New System.Drawing.Size(438, 24)
        Me.cmbID_chuyen_nganh.TabIndex = 301
        '
        'frmDangKyTuyenSinh_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1241, 562)
        Me.Controls.Add(Me.btImportExcel)
        Me.Controls.Add(Me.lbSoHoSo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbID_chuyen_nganh)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbNam)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdSua_HoSo)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdBoSung_HoSo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdLietKe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.cmdIn)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmDangKyTuyenSinh_List"
        Me.Text = "DANH SACH HO SO DANG KY TUYEN SINH"
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookUpGioiTinh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMa_ho_so As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoi_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBoSung_HoSo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLietKe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSua_HoSo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbNam As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColumnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lookUpGioiTinh As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lbSoHoSo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btImportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colKhu_vuc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTong_diem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDoi_tuong As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbID_chuyen_nganh As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
