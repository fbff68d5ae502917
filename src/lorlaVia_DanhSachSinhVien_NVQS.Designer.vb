<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhSachSinhVien_NVQS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_DanhSachSinhVien_NVQS))
        Me.trvLop = New MeldaDex.TreeViewLop()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdPrintDanhSach = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExport = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint1 = New DevExpress.XtraEditors.SimpleButton()
        Me.grcDanhSachSV = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSachSV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMa_sv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHo_ten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNgay_sinh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_lop = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtmNgay_DK = New System.Windows.Forms.DateTimePicker()
        Me.lblNgay_sinh = New System.Windows.Forms.Label()
        Me.txtSo_DK = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labSo_sv = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkChonTatCa = New System.Windows.Forms.CheckBox()
        Me.cmdPrint_Phieu = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grcDanhSachSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSachSV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'trvLop
        '
        Me.trvLop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.trvLop.BackColor = System.Drawing.Color.Transparent
        Me.trvLop.dtLop = Nothing
        Me.trvLop.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.trvLop.Location = New System.Drawing.Point(0, 3)
        Me.trvLop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.trvLop.Name = "trvLop"
        Me.trvLop.Size = New System.Drawing.Size(265, 564)
        Me.trvLop.TabIndex = 33
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(493, 531)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(106, 30)
        Me.cmdDelete.TabIndex = 237
        Me.cmdDelete.Text = "Xóa ĐK"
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
        'cmdPrintDanhSach
        '
        Me.cmdPrintDanhSach.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintDanhSach.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintDanhSach.Appearance.Options.UseFont = True
        Me.cmdPrintDanhSach.ImageIndex = 16
        Me.cmdPrintDanhSach.ImageList = Me.ImgMain
        Me.cmdPrintDanhSach.Location = New System.Drawing.Point(717, 531)
        Me.cmdPrintDanhSach.Name = "cmdPrintDanhSach"
        Me.cmdPrintDanhSach.Size = New System.Drawing.Size(106, 30)
        Me.cmdPrintDanhSach.TabIndex = 239
        Me.cmdPrintDanhSach.Text = "In danh sách"
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.ImageIndex = 12
        Me.cmdEdit.ImageList = Me.ImgMain
        Me.cmdEdit.Location = New System.Drawing.Point(363, 531)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(124, 30)
        Me.cmdEdit.TabIndex = 236
        Me.cmdEdit.Text = "Cập nhật ĐK"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(940, 531)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(106, 30)
        Me.cmdClose.TabIndex = 235
        Me.cmdClose.Text = "Thoát"
        '
        'cmdExport
        '
        Me.cmdExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExport.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExport.Appearance.Options.UseFont = True
        Me.cmdExport.ImageIndex = 6
        Me.cmdExport.ImageList = Me.ImgMain
        Me.cmdExport.Location = New System.Drawing.Point(829, 531)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(106, 30)
        Me.cmdExport.TabIndex = 239
        Me.cmdExport.Text = "Xuất Excel"
        '
        'cmdPrint1
        '
        Me.cmdPrint1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint1.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint1.Appearance.Options.UseFont = True
        Me.cmdPrint1.ImageIndex = 16
        Me.cmdPrint1.ImageList = Me.ImgMain
        Me.cmdPrint1.Location = New System.Drawing.Point(456, 417)
        Me.cmdPrint1.Name = "cmdPrint1"
        Me.cmdPrint1.Size = New System.Drawing.Size(106, 30)
        Me.cmdPrint1.TabIndex = 239
        Me.cmdPrint1.Text = "In danh sách"
        Me.cmdPrint1.Visible = False
        '
        'grcDanhSachSV
        '
        Me.grcDanhSachSV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSachSV.Location = New System.Drawing.Point(263, 74)
        Me.grcDanhSachSV.MainView = Me.grvDanhSachSV
        Me.grcDanhSachSV.Name = "grcDanhSachSV"
        Me.grcDanhSachSV.Size = New System.Drawing.Size(783, 451)
        Me.grcDanhSachSV.TabIndex = 241
        Me.grcDanhSachSV.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSachSV})
        '
        'grvDanhSachSV
        '
        Me.grvDanhSachSV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colMa_sv, Me.colHo_ten, Me.GridColumn4, Me.colNgay_sinh, Me.colTen_lop, Me.GridColumn3, Me.GridColumn1, Me.GridColumn2, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.grvDanhSachSV.GridControl = Me.grcDanhSachSV
        Me.grvDanhSachSV.Name = "grvDanhSachSV"
        Me.grvDanhSachSV.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDanhSachSV.OptionsSelection.MultiSelect = True
        Me.grvDanhSachSV.OptionsView.ShowAutoFilterRow = True
        Me.grvDanhSachSV.OptionsView.ShowGroupPanel = False
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        Me.colChon.Width = 58
        '
        'colMa_sv
        '
        Me.colMa_sv.Caption = "Mã SV"
        Me.colMa_sv.FieldName = "Ma_sv"
        Me.colMa_sv.Name = "colMa_sv"
        Me.colMa_sv.OptionsColumn.ReadOnly = True
        Me.colMa_sv.Visible = True
        Me.colMa_sv.VisibleIndex = 1
        Me.colMa_sv.Width = 99
        '
        'colHo_ten
        '
        Me.colHo_ten.Caption = "Họ tên"
        Me.colHo_ten.FieldName = "Ho_ten"
        Me.colHo_ten.Name = "colHo_ten"
        Me.colHo_ten.OptionsColumn.ReadOnly = True
        Me.colHo_ten.Visible = True
        Me.colHo_ten.VisibleIndex = 2
        Me.colHo_ten.Width = 148
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Giới tính"
        Me.GridColumn4.FieldName = "Gioi_tinh"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 8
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
        Me.colNgay_sinh.VisibleIndex = 3
        Me.colNgay_sinh.Width = 71
        '
        'colTen_lop
        '
        Me.colTen_lop.Caption = "Tên lớp"
        Me.colTen_lop.FieldName = "Ten_lop"
        Me.colTen_lop.Name = "colTen_lop"
        Me.colTen_lop.OptionsColumn.ReadOnly = True
        Me.colTen_lop.Visible = True
        Me.colTen_lop.VisibleIndex = 4
        Me.colTen_lop.Width = 147
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "CMND/CCCD"
        Me.GridColumn3.FieldName = "CMND"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Số ĐK NVQS"
        Me.GridColumn1.FieldName = "So_Dk_NVQS"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 6
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ngày Đk NVQS"
        Me.GridColumn2.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn2.FieldName = "Ngay_Dk_NVQS"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 7
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Nơi sinh"
        Me.GridColumn5.FieldName = "Noi_sinh"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Hộ khẩu TT"
        Me.GridColumn6.FieldName = "Dia_chi_tt"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 10
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Khóa học"
        Me.GridColumn7.FieldName = "Khoa_hoc"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 11
        '
        'dtmNgay_DK
        '
        Me.dtmNgay_DK.CalendarMonthBackground = System.Drawing.SystemColors.HighlightText
        Me.dtmNgay_DK.CalendarTrailingForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dtmNgay_DK.CustomFormat = "dd/MM/yyyy"
        Me.dtmNgay_DK.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.dtmNgay_DK.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmNgay_DK.Location = New System.Drawing.Point(630, 12)
        Me.dtmNgay_DK.Name = "dtmNgay_DK"
        Me.dtmNgay_DK.ShowCheckBox = True
        Me.dtmNgay_DK.Size = New System.Drawing.Size(124, 27)
        Me.dtmNgay_DK.TabIndex = 244
        '
        'lblNgay_sinh
        '
        Me.lblNgay_sinh.BackColor = System.Drawing.Color.Transparent
        Me.lblNgay_sinh.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblNgay_sinh.ForeColor = System.Drawing.Color.Black
        Me.lblNgay_sinh.Location = New System.Drawing.Point(521, 15)
        Me.lblNgay_sinh.Name = "lblNgay_sinh"
        Me.lblNgay_sinh.Size = New System.Drawing.Size(110, 23)
        Me.lblNgay_sinh.TabIndex = 245
        Me.lblNgay_sinh.Text = "Ngày đăng ký"
        Me.lblNgay_sinh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSo_DK
        '
        Me.txtSo_DK.Location = New System.Drawing.Point(376, 12)
        Me.txtSo_DK.MaxLength = 30
        Me.txtSo_DK.Name = "txtSo_DK"
        Me.txtSo_DK.Size = New System.Drawing.Size(139, 30)
        Me.txtSo_DK.TabIndex = 243
        Me.txtSo_DK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(267, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 242
        Me.Label2.Text = "Số đăng ký:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labSo_sv
        '
        Me.labSo_sv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labSo_sv.BackColor = System.Drawing.Color.Transparent
        Me.labSo_sv.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSo_sv.Location = New System.Drawing.Point(991, 9)
        Me.labSo_sv.Name = "labSo_sv"
        Me.labSo_sv.Size = New System.Drawing.Size(55, 23)
        Me.labSo_sv.TabIndex = 247
        Me.labSo_sv.Text = "0"
        Me.labSo_sv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(874, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 23)
        Me.Label4.TabIndex = 246
        Me.Label4.Text = "Tống số:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChonTatCa
        '
        Me.chkChonTatCa.AutoSize = True
        Me.chkChonTatCa.Location = New System.Drawing.Point(263, 48)
        Me.chkChonTatCa.Name = "chkChonTatCa"
        Me.chkChonTatCa.Size = New System.Drawing.Size(120, 26)
        Me.chkChonTatCa.TabIndex = 248
        Me.chkChonTatCa.Text = "Chọn tất cả"
        Me.chkChonTatCa.UseVisualStyleBackColor = True
        '
        'cmdPrint_Phieu
        '
        Me.cmdPrint_Phieu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint_Phieu.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint_Phieu.Appearance.Options.UseFont = True
        Me.cmdPrint_Phieu.ImageIndex = 16
        Me.cmdPrint_Phieu.ImageList = Me.ImgMain
        Me.cmdPrint_Phieu.Location = New System.Drawing.Point(605, 531)
        Me.cmdPrint_Phieu.Name = "cmdPrint_Phieu"
        Me.cmdPrint_Phieu.Size = New System.Drawing.Size(106, 30)
        Me.cmdPrint_Phieu.TabIndex = 249
        Me.cmdPrint_Phieu.Text = "In phiếu XN"
        '
        'lorlaVia_DanhSachSinhVien_NVQS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1049, 566)
        Me.Controls.Add(Me.cmdPrint_Phieu)
        Me.Controls.Add(Me.chkChonTatCa)
        Me.Controls.Add(Me.labSo_sv)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtmNgay_DK)
        Me.Controls.Add(Me.lblNgay_sinh)
        Me.Controls.Add(Me.txtSo_DK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grcDanhSachSV)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdPrint1)
        Me.Controls.Add(Me.cmdPrintDanhSach)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.trvLop)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "lorlaVia_DanhSachSinhVien_NVQS"
        Me.Text = "QUẢN LÝ NGHĨA VỤ QUÂN SỰ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grcDanhSachSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSachSV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents trvLop As MeldaDex.TreeViewLop
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdPrintDanhSach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grcDanhSachSV As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSachSV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMa_sv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents dtmNgay_DK As DateTimePicker
    Friend WithEvents lblNgay_sinh As Label
    Friend WithEvents txtSo_DK As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents labSo_sv As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkChonTatCa As CheckBox
    Friend WithEvents cmdPrint_Phieu As DevExpress.XtraEditors.SimpleButton
End Class
