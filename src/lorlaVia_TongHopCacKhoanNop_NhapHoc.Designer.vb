<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_TongHopCacKhoanNop_NhapHoc
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_TongHopCacKhoanNop_NhapHoc))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboNam_hoc = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNguoi_tiep_nhan = New System.Windows.Forms.TextBox()
        Me.dtpTu_ngay = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpDen_ngay = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbID_thu_chi = New System.Windows.Forms.ComboBox()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPrint_TKSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboHoc_ky = New System.Windows.Forms.ComboBox()
        Me.grvTong_hop = New System.Windows.Forms.DataGridView()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lbTong_tien = New System.Windows.Forms.Label()
        Me.rb_PhieuHuy = New System.Windows.Forms.RadioButton()
        Me.rb_All_Phieu = New System.Windows.Forms.RadioButton()
        Me.rb_PhieuOHuy = New System.Windows.Forms.RadioButton()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTong_hop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(150, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Năm học:"
        '
        'cboNam_hoc
        '
        Me.cboNam_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNam_hoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNam_hoc.FormattingEnabled = True
        Me.cboNam_hoc.Location = New System.Drawing.Point(226, 11)
        Me.cboNam_hoc.Name = "cboNam_hoc"
        Me.cboNam_hoc.Size = New System.Drawing.Size(138, 24)
        Me.cboNam_hoc.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(372, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Người tiếp nhận:"
        '
        'txtNguoi_tiep_nhan
        '
        Me.txtNguoi_tiep_nhan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNguoi_tiep_nhan.Location = New System.Drawing.Point(493, 11)
        Me.txtNguoi_tiep_nhan.Name = "txtNguoi_tiep_nhan"
        Me.txtNguoi_tiep_nhan.Size = New System.Drawing.Size(151, 22)
        Me.txtNguoi_tiep_nhan.TabIndex = 3
        '
        'dtpTu_ngay
        '
        Me.dtpTu_ngay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTu_ngay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTu_ngay.Location = New System.Drawing.Point(80, 43)
        Me.dtpTu_ngay.Name = "dtpTu_ngay"
        Me.dtpTu_ngay.ShowCheckBox = True
        Me.dtpTu_ngay.Size = New System.Drawing.Size(138, 22)
        Me.dtpTu_ngay.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Từ ngày:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(233, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Đến cận ngày:"
        '
        'dtpDen_ngay
        '
        Me.dtpDen_ngay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDen_ngay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDen_ngay.Location = New System.Drawing.Point(324, 43)
        Me.dtpDen_ngay.Name = "dtpDen_ngay"
        Me.dtpDen_ngay.ShowCheckBox = True
        Me.dtpDen_ngay.Size = New System.Drawing.Size(138, 22)
        Me.dtpDen_ngay.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(471, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Khoản thu:"
        '
        'cmbID_thu_chi
        '
        Me.cmbID_thu_chi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_thu_chi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_thu_chi.FormattingEnabled = True
        Me.cmbID_thu_chi.Location = New System.Drawing.Point(557, 42)
        Me.cmbID_thu_chi.Name = "cmbID_thu_chi"
        Me.cmbID_thu_chi.Size = New System.Drawing.Size(270, 24)
        Me.cmbID_thu_chi.TabIndex = 1
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdPrint_TKSV)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Tổng hợp khoản thu theo người dùng"
        Me.BarButtonItem2.Id = 0
        Me.BarButtonItem2.ImageIndex = 16
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Chi tiết từng khoản thu"
        Me.BarButtonItem4.Id = 1
        Me.BarButtonItem4.ImageIndex = 16
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Tổng hợp các khoản thu"
        Me.BarButtonItem5.Id = 2
        Me.BarButtonItem5.ImageIndex = 16
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'cmdPrint_TKSV
        '
        Me.cmdPrint_TKSV.Caption = "Thống kê số Sinh viên nhập học theo Ngành"
        Me.cmdPrint_TKSV.Id = 3
        Me.cmdPrint_TKSV.ImageIndex = 16
        Me.cmdPrint_TKSV.Name = "cmdPrint_TKSV"
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("PopupMenu", New System.Guid("e259ec3f-8673-4306-bb4f-94322df1890e"))})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImgMain
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem2, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem1, Me.BarButtonItem3, Me.cmdPrint_TKSV})
        Me.BarManager1.MaxItemId = 4
        '
        'BarDockControl1
        '
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(1011, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 540)
        Me.BarDockControl2.Size = New System.Drawing.Size(1011, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 540)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1011, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 540)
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
        'BarDockControl4
        '
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(605, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 193)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DropDownButton1.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropDownButton1.Appearance.Options.UseFont = True
        Me.DropDownButton1.DropDownControl = Me.PopupMenu1
        Me.DropDownButton1.Image = My.Resources.Resources.Print
        Me.DropDownButton1.ImageIndex = 3
        Me.DropDownButton1.ImageList = Me.ImgMain
        Me.DropDownButton1.Location = New System.Drawing.Point(785, 505)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Size = New System.Drawing.Size(137, 30)
        Me.DropDownButton1.TabIndex = 269
        Me.DropDownButton1.Text = "In danh sách"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.Image = My.Resources.Resources.Close
        Me.cmdClose.Location = New System.Drawing.Point(928, 505)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 30)
        Me.cmdClose.TabIndex = 274
        Me.cmdClose.Text = "Thoát"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Học kỳ:"
        '
        'cboHoc_ky
        '
        Me.cboHoc_ky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHoc_ky.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoc_ky.FormattingEnabled = True
        Me.cboHoc_ky.Location = New System.Drawing.Point(80, 11)
        Me.cboHoc_ky.Name = "cboHoc_ky"
        Me.cboHoc_ky.Size = New System.Drawing.Size(51, 24)
        Me.cboHoc_ky.TabIndex = 1
        '
        'grvTong_hop
        '
        Me.grvTong_hop.AllowUserToAddRows = False
        Me.grvTong_hop.AllowUserToDeleteRows = False
        Me.grvTong_hop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grvTong_hop.BackgroundColor = System.Drawing.Color.White
        Me.grvTong_hop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grvTong_hop.Location = New System.Drawing.Point(10, 75)
        Me.grvTong_hop.Name = "grvTong_hop"
        Me.grvTong_hop.Size = New System.Drawing.Size(997, 424)
        Me.grvTong_hop.TabIndex = 279
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Image = My.Resources.Resources.Close
        Me.SimpleButton2.Location = New System.Drawing.Point(681, 505)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(99, 30)
        Me.SimpleButton2.TabIndex = 274
        Me.SimpleButton2.Text = "Tổng hợp"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lbTong_tien
        '
        Me.lbTong_tien.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTong_tien.AutoSize = True
        Me.lbTong_tien.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTong_tien.ForeColor = System.Drawing.Color.Red
        Me.lbTong_tien.Location = New System.Drawing.Point(833, 46)
        Me.lbTong_tien.Name = "lbTong_tien"
        Me.lbTong_tien.Size = New System.Drawing.Size(15, 16)
        Me.lbTong_tien.TabIndex = 0
        Me.lbTong_tien.Text = "0"
        '
        'rb_PhieuHuy
        '
        Me.rb_PhieuHuy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_PhieuHuy.AutoSize = True
        Me.rb_PhieuHuy.Location = New System.Drawing.Point(793, 11)
        Me.rb_PhieuHuy.Name = "rb_PhieuHuy"
        Me.rb_PhieuHuy.Size = New System.Drawing.Size(90, 21)
        Me.rb_PhieuHuy.TabIndex = 285
        Me.rb_PhieuHuy.Text = "Phiếu hủy"
        Me.rb_PhieuHuy.UseVisualStyleBackColor = True
        '
        'rb_All_Phieu
        '
        Me.rb_All_Phieu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_All_Phieu.AutoSize = True
        Me.rb_All_Phieu.Checked = True
        Me.rb_All_Phieu.Location = New System.Drawing.Point(655, 11)
        Me.rb_All_Phieu.Name = "rb_All_Phieu"
        Me.rb_All_Phieu.Size = New System.Drawing.Size(134, 21)
        Me.rb_All_Phieu.TabIndex = 284
        Me.rb_All_Phieu.TabStop = True
        Me.rb_All_Phieu.Text = "Tất cả các phiếu"
        Me.rb_All_Phieu.UseVisualStyleBackColor = True
        '
        'rb_PhieuOHuy
        '
        Me.rb_PhieuOHuy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_PhieuOHuy.AutoSize = True
        Me.rb_PhieuOHuy.Location = New System.Drawing.Point(889, 11)
        Me.rb_PhieuOHuy.Name = "rb_PhieuOHuy"
        Me.rb_PhieuOHuy.Size = New System.Drawing.Size(102, 21)
        Me.rb_PhieuOHuy.TabIndex = 285
        Me.rb_PhieuOHuy.Text = "Phiếu 0 hủy"
        Me.rb_PhieuOHuy.UseVisualStyleBackColor = True
        '
        'lorlaVia_TongHopCacKhoanNop_NhapHoc
        '
        Me.Appearance.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 540)
        Me.Controls.Add(Me.rb_PhieuOHuy)
        Me.Controls.Add(Me.rb_PhieuHuy)
        Me.Controls.Add(Me.rb_All_Phieu)
        Me.Controls.Add(Me.grvTong_hop)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.DropDownButton1)
        Me.Controls.Add(Me.dtpDen_ngay)
        Me.Controls.Add(Me.dtpTu_ngay)
        Me.Controls.Add(Me.txtNguoi_tiep_nhan)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbID_thu_chi)
        Me.Controls.Add(Me.cboHoc_ky)
        Me.Controls.Add(Me.cboNam_hoc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbTong_tien)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "lorlaVia_TongHopCacKhoanNop_NhapHoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TỔNG HỢP CÁC KHOẢN NỘP"
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTong_hop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboNam_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNguoi_tiep_nhan As System.Windows.Forms.TextBox
    Friend WithEvents dtpTu_ngay As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDen_ngay As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbID_thu_chi As System.Windows.Forms.ComboBox
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DropDownButton1 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboHoc_ky As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grvTong_hop As System.Windows.Forms.DataGridView
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lbTong_tien As System.Windows.Forms.Label
    Friend WithEvents cmdPrint_TKSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rb_PhieuOHuy As System.Windows.Forms.RadioButton
    Friend WithEvents rb_PhieuHuy As System.Windows.Forms.RadioButton
    Friend WithEvents rb_All_Phieu As System.Windows.Forms.RadioButton
End Class
