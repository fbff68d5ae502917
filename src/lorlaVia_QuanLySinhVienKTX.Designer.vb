<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_QuanLySinhVienKTX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_QuanLySinhVienKTX))
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdHuy_tra_phong = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCheckIn = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colso_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colten_tang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_sv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbNam_hoc = New System.Windows.Forms.ComboBox()
        Me.cmbHoc_ky = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpNgay_thang = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdOut = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdHuy_nhap_phong = New DevExpress.XtraEditors.SimpleButton()
        Me.GbChuyen_phong = New System.Windows.Forms.GroupBox()
        Me.cmbPhong_ktx = New System.Windows.Forms.ComboBox()
        Me.cmbTang = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbToa_nha = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCo_so_dao_tao = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbChuyen_phong.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        'cmdHuy_tra_phong
        '
        Me.cmdHuy_tra_phong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHuy_tra_phong.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHuy_tra_phong.Appearance.Options.UseFont = True
        Me.cmdHuy_tra_phong.ImageIndex = 4
        Me.cmdHuy_tra_phong.ImageList = Me.ImgMain
        Me.cmdHuy_tra_phong.Location = New System.Drawing.Point(1064, 398)
        Me.cmdHuy_tra_phong.Name = "cmdHuy_tra_phong"
        Me.cmdHuy_tra_phong.Size = New System.Drawing.Size(115, 30)
        Me.cmdHuy_tra_phong.TabIndex = 248
        Me.cmdHuy_tra_phong.Text = "Hủy trả phòng"
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.ImageIndex = 12
        Me.cmdEdit.ImageList = Me.ImgMain
        Me.cmdEdit.Location = New System.Drawing.Point(814, 398)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(111, 30)
        Me.cmdEdit.TabIndex = 247
        Me.cmdEdit.Text = "Chuyển phòng"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(1185, 398)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(77, 30)
        Me.cmdClose.TabIndex = 246
        Me.cmdClose.Text = "Thoát"
        '
        'cmdCheckIn
        '
        Me.cmdCheckIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCheckIn.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheckIn.Appearance.Options.UseFont = True
        Me.cmdCheckIn.ImageIndex = 1
        Me.cmdCheckIn.ImageList = Me.ImgMain
        Me.cmdCheckIn.Location = New System.Drawing.Point(582, 398)
        Me.cmdCheckIn.Name = "cmdCheckIn"
        Me.cmdCheckIn.Size = New System.Drawing.Size(111, 30)
        Me.cmdCheckIn.TabIndex = 249
        Me.cmdCheckIn.Text = "Nhập phòng"
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.Location = New System.Drawing.Point(2, 63)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(1262, 329)
        Me.grcDanhSach.TabIndex = 250
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.colID_phong_ktx, Me.colso_phong_ktx, Me.colten_tang, Me.GridColumn6, Me.GridColumn7, Me.colMa_sv, Me.colHo_ten, Me.GridColumn4, Me.GridColumn5, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn12, Me.colLop, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.GroupCount = 4
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsSelection.MultiSelect = True
        Me.grvDanhSach.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSach.OptionsView.ShowViewCaption = True
        Me.grvDanhSach.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colten_tang, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colso_phong_ktx, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.grvDanhSach.ViewCaption = "DANH SÁCH SINH VIÊN TRONG KTX"
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Chọn"
        Me.GridColumn11.FieldName = "Chon"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 96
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
        Me.colso_phong_ktx.FieldName = "So_phong_KTX"
        Me.colso_phong_ktx.Name = "colso_phong_ktx"
        Me.colso_phong_ktx.OptionsColumn.ReadOnly = True
        Me.colso_phong_ktx.Width = 59
        '
        'colten_tang
        '
        Me.colten_tang.Caption = "Tầng"
        Me.colten_tang.FieldName = "ID_tang"
        Me.colten_tang.Name = "colten_tang"
        Me.colten_tang.OptionsColumn.ReadOnly = True
        Me.colten_tang.Width = 50
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Tòa nhà"
        Me.GridColumn6.FieldName = "Ten_nha"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Cơ sở"
        Me.GridColumn7.FieldName = "Ten_co_so"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        '
        'colMa_sv
        '
        Me.colMa_sv.Caption = "Mã SV"
        Me.colMa_sv.FieldName = "Ma_sv"
        Me.colMa_sv.Name = "colMa_sv"
        Me.colMa_sv.OptionsColumn.ReadOnly = True
        Me.colMa_sv.Visible = True
        Me.colMa_sv.VisibleIndex = 1
        Me.colMa_sv.Width = 93
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.OptionsColumn.ReadOnly = True
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 2
        Me.colHo_ten.Width = 187
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Ngay_sinh"
        Me.GridColumn4.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn4.FieldName = "Ngay_sinh"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 70
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Giới tính"
        Me.GridColumn5.FieldName = "Gioi_tinh"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 47
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Ngày nhập phòng"
        Me.GridColumn8.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn8.FieldName = "Ngay_nhap_phong"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 8
        Me.GridColumn8.Width = 77
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Ghi chú nhập phòng"
        Me.GridColumn9.FieldName = "Ghi_chu_nhap_phong"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 9
        Me.GridColumn9.Width = 107
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ngày trả phòng"
        Me.GridColumn10.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn10.FieldName = "Ngay_tra_phong"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 10
        Me.GridColumn10.Width = 95
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Ghi chú trả phòng"
        Me.GridColumn12.FieldName = "Ghi_chu_tra_phong"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        Me.GridColumn12.Width = 131
        '
        'colLop
        '
        Me.colLop.Caption = "Lớp"
        Me.colLop.FieldName = "Ten_lop"
        Me.colLop.Name = "colLop"
        Me.colLop.OptionsColumn.ReadOnly = True
        Me.colLop.Visible = True
        Me.colLop.VisibleIndex = 5
        Me.colLop.Width = 74
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ngành"
        Me.GridColumn1.FieldName = "Chuyen_nganh"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Khoa"
        Me.GridColumn2.FieldName = "Ten_khoa"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 6
        Me.GridColumn2.Width = 119
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Hệ"
        Me.GridColumn3.FieldName = "Ten_he"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 7
        Me.GridColumn3.Width = 80
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Appearance.Options.UseFont = True
        Me.cmdRefresh.ImageIndex = 15
        Me.cmdRefresh.ImageList = Me.ImgMain
        Me.cmdRefresh.Location = New System.Drawing.Point(505, 398)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(71, 30)
        Me.cmdRefresh.TabIndex = 251
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmbNam_hoc
        '
        Me.cmbNam_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_hoc.FormattingEnabled = True
        Me.cmbNam_hoc.Location = New System.Drawing.Point(70, 14)
        Me.cmbNam_hoc.Name = "cmbNam_hoc"
        Me.cmbNam_hoc.Size = New System.Drawing.Size(121, 27)
        Me.cmbNam_hoc.TabIndex = 252
        '
        'cmbHoc_ky
        '
        Me.cmbHoc_ky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoc_ky.FormattingEnabled = True
        Me.cmbHoc_ky.Location = New System.Drawing.Point(249, 14)
        Me.cmbHoc_ky.Name = "cmbHoc_ky"
        Me.cmbHoc_ky.Size = New System.Drawing.Size(69, 27)
        Me.cmbHoc_ky.TabIndex = 252
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 19)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "Năm học"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 19)
        Me.Label2.TabIndex = 253
        Me.Label2.Text = "Học kỳ"
        '
        'dtpNgay_thang
        '
        Me.dtpNgay_thang.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgay_thang.Location = New System.Drawing.Point(395, 15)
        Me.dtpNgay_thang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpNgay_thang.Name = "dtpNgay_thang"
        Me.dtpNgay_thang.ShowCheckBox = True
        Me.dtpNgay_thang.Size = New System.Drawing.Size(124, 26)
        Me.dtpNgay_thang.TabIndex = 254
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(321, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 19)
        Me.Label3.TabIndex = 253
        Me.Label3.Text = "Chọn ngày"
        '
        'cmdOut
        '
        Me.cmdOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOut.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Appearance.Options.UseFont = True
        Me.cmdOut.ImageIndex = 13
        Me.cmdOut.ImageList = Me.ImgMain
        Me.cmdOut.Location = New System.Drawing.Point(697, 398)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(111, 30)
        Me.cmdOut.TabIndex = 249
        Me.cmdOut.Text = "Trả phòng"
        '
        'cmdHuy_nhap_phong
        '
        Me.cmdHuy_nhap_phong.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHuy_nhap_phong.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHuy_nhap_phong.Appearance.Options.UseFont = True
        Me.cmdHuy_nhap_phong.Image = My.Resources.Resources.Remove
        Me.cmdHuy_nhap_phong.ImageIndex = 4
        Me.cmdHuy_nhap_phong.Location = New System.Drawing.Point(931, 398)
        Me.cmdHuy_nhap_phong.Name = "cmdHuy_nhap_phong"
        Me.cmdHuy_nhap_phong.Size = New System.Drawing.Size(127, 30)
        Me.cmdHuy_nhap_phong.TabIndex = 248
        Me.cmdHuy_nhap_phong.Text = "Hủy nhập phòng"
        '
        'GbChuyen_phong
        '
        Me.GbChuyen_phong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbChuyen_phong.Controls.Add(Me.cmbPhong_ktx)
        Me.GbChuyen_phong.Controls.Add(Me.cmbTang)
        Me.GbChuyen_phong.Controls.Add(Me.Label7)
        Me.GbChuyen_phong.Controls.Add(Me.cmbToa_nha)
        Me.GbChuyen_phong.Controls.Add(Me.Label6)
        Me.GbChuyen_phong.Controls.Add(Me.Label5)
        Me.GbChuyen_phong.Controls.Add(Me.cmbCo_so_dao_tao)
        Me.GbChuyen_phong.Controls.Add(Me.Label4)
        Me.GbChuyen_phong.Location = New System.Drawing.Point(534, 0)
        Me.GbChuyen_phong.Name = "GbChuyen_phong"
        Me.GbChuyen_phong.Size = New System.Drawing.Size(730, 61)
        Me.GbChuyen_phong.TabIndex = 255
        Me.GbChuyen_phong.TabStop = False
        Me.GbChuyen_phong.Text = "Thông tin chuyển phòng"
        '
        'cmbPhong_ktx
        '
        Me.cmbPhong_ktx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPhong_ktx.FormattingEnabled = True
        Me.cmbPhong_ktx.Location = New System.Drawing.Point(598, 24)
        Me.cmbPhong_ktx.Name = "cmbPhong_ktx"
        Me.cmbPhong_ktx.Size = New System.Drawing.Size(123, 27)
        Me.cmbPhong_ktx.TabIndex = 252
        '
        'cmbTang
        '
        Me.cmbTang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTang.FormattingEnabled = True
        Me.cmbTang.Location = New System.Drawing.Point(474, 24)
        Me.cmbTang.Name = "cmbTang"
        Me.cmbTang.Size = New System.Drawing.Size(50, 27)
        Me.cmbTang.TabIndex = 252
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(528, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 19)
        Me.Label7.TabIndex = 253
        Me.Label7.Text = "Số phòng"
        '
        'cmbToa_nha
        '
        Me.cmbToa_nha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToa_nha.FormattingEnabled = True
        Me.cmbToa_nha.Location = New System.Drawing.Point(330, 24)
        Me.cmbToa_nha.Name = "cmbToa_nha"
        Me.cmbToa_nha.Size = New System.Drawing.Size(101, 27)
        Me.cmbToa_nha.TabIndex = 252
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(432, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 19)
        Me.Label6.TabIndex = 253
        Me.Label6.Text = "Tầng"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(270, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 19)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "Tòa nhà"
        '
        'cmbCo_so_dao_tao
        '
        Me.cmbCo_so_dao_tao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCo_so_dao_tao.FormattingEnabled = True
        Me.cmbCo_so_dao_tao.Location = New System.Drawing.Point(52, 24)
        Me.cmbCo_so_dao_tao.Name = "cmbCo_so_dao_tao"
        Me.cmbCo_so_dao_tao.Size = New System.Drawing.Size(217, 27)
        Me.cmbCo_so_dao_tao.TabIndex = 252
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 19)
        Me.Label4.TabIndex = 253
        Me.Label4.Text = "Cơ sở"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbHoc_ky)
        Me.Panel1.Controls.Add(Me.cmbNam_hoc)
        Me.Panel1.Controls.Add(Me.dtpNgay_thang)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(2, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 56)
        Me.Panel1.TabIndex = 256
        '
        'lorlaVia_QuanLySinhVienKTX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1267, 431)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GbChuyen_phong)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Controls.Add(Me.cmdHuy_nhap_phong)
        Me.Controls.Add(Me.cmdHuy_tra_phong)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.cmdCheckIn)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "lorlaVia_QuanLySinhVienKTX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DANH SACH SINH VIEN KÝ TÚC XÁ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbChuyen_phong.ResumeLayout(False)
        Me.GbChuyen_phong.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdHuy_tra_phong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCheckIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colso_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colten_tang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMa_sv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbNam_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHoc_ky As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpNgay_thang As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdOut As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdHuy_nhap_phong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GbChuyen_phong As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCo_so_dao_tao As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbToa_nha As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTang As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbPhong_ktx As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
