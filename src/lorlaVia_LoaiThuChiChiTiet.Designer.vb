<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_LoaiThuChiChiTiet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(lorlaVia_LoaiThuChiChiTiet))
        Me.txtSo_tien = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.ImgMain = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbID_thu_chi = New System.Windows.Forms.ComboBox()
        Me.cmbNam_hoc = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbID_chuyen_nganh = New System.Windows.Forms.ComboBox()
        Me.cmbID_he = New System.Windows.Forms.ComboBox()
        Me.lblID_he = New System.Windows.Forms.Label()
        Me.grcLoaiThuChiChiTiet = New DevExpress.XtraGrid.GridControl()
        Me.grvLoaiThuChiChiTiet = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_thu_chi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_thu_chi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSo_tien = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNam_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTen_he = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_he = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChuyen_nganh = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grcLoaiThuChiChiTiet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvLoaiThuChiChiTiet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSo_tien
        '
        Me.txtSo_tien.BackColor = System.Drawing.Color.White
        Me.txtSo_tien.Location = New System.Drawing.Point(613, 24)
        Me.txtSo_tien.MaxLength = 9
        Me.txtSo_tien.Name = "txtSo_tien"
        Me.txtSo_tien.Size = New System.Drawing.Size(111, 23)
        Me.txtSo_tien.TabIndex = 150
        Me.txtSo_tien.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(539, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 24)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Số tiền:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.ImageIndex = 12
        Me.cmdEdit.ImageList = Me.ImgMain
        Me.cmdEdit.Location = New System.Drawing.Point(491, 427)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(89, 30)
        Me.cmdEdit.TabIndex = 258
        Me.cmdEdit.Text = "Sửa"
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
        Me.ImgMain.Images.SetKeyName(24, "2402.ico")
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Appearance.Options.UseFont = True
        Me.cmdAdd.ImageIndex = 0
        Me.cmdAdd.ImageList = Me.ImgMain
        Me.cmdAdd.Location = New System.Drawing.Point(392, 427)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(89, 30)
        Me.cmdAdd.TabIndex = 261
        Me.cmdAdd.Text = "Thêm"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.ImageIndex = 24
        Me.cmdCancel.ImageList = Me.ImgMain
        Me.cmdCancel.Location = New System.Drawing.Point(586, 427)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(89, 30)
        Me.cmdCancel.TabIndex = 262
        Me.cmdCancel.Text = "Hủy"
        Me.cmdCancel.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.ImageIndex = 4
        Me.cmdDelete.ImageList = Me.ImgMain
        Me.cmdDelete.Location = New System.Drawing.Point(586, 427)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(89, 30)
        Me.cmdDelete.TabIndex = 259
        Me.cmdDelete.Text = "Xóa"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Appearance.Options.UseFont = True
        Me.cmdClose.ImageIndex = 7
        Me.cmdClose.ImageList = Me.ImgMain
        Me.cmdClose.Location = New System.Drawing.Point(681, 427)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(89, 30)
        Me.cmdClose.TabIndex = 257
        Me.cmdClose.Text = "Thoát"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Appearance.Options.UseFont = True
        Me.cmdSave.ImageIndex = 18
        Me.cmdSave.ImageList = Me.ImgMain
        Me.cmdSave.Location = New System.Drawing.Point(491, 427)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(89, 30)
        Me.cmdSave.TabIndex = 260
        Me.cmdSave.Text = "Lưu"
        Me.cmdSave.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label11.Location = New System.Drawing.Point(212, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 23)
        Me.Label11.TabIndex = 268
        Me.Label11.Text = "Loại thu, chi:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_thu_chi
        '
        Me.cmbID_thu_chi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbID_thu_chi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_thu_chi.Enabled = False
        Me.cmbID_thu_chi.Location = New System.Drawing.Point(311, 7)
        Me.cmbID_thu_chi.MaxDropDownItems = 5
        Me.cmbID_thu_chi.Name = "cmbID_thu_chi"
        Me.cmbID_thu_chi.Size = New System.Drawing.Size(251, 24)
        Me.cmbID_thu_chi.TabIndex = 267
        '
        'cmbNam_hoc
        '
        Me.cmbNam_hoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbNam_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_hoc.Location = New System.Drawing.Point(115, 7)
        Me.cmbNam_hoc.MaxDropDownItems = 5
        Me.cmbNam_hoc.Name = "cmbNam_hoc"
        Me.cmbNam_hoc.Size = New System.Drawing.Size(91, 24)
        Me.cmbNam_hoc.TabIndex = 264
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(44, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 24)
        Me.Label9.TabIndex = 266
        Me.Label9.Text = "Năm học:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSo_tien)
        Me.GroupBox1.Controls.Add(Me.cmbID_chuyen_nganh)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbID_he)
        Me.GroupBox1.Controls.Add(Me.lblID_he)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(732, 59)
        Me.GroupBox1.TabIndex = 269
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Áp dụng cho: "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(209, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 24)
        Me.Label3.TabIndex = 273
        Me.Label3.Text = "Chuyên ngành:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_chuyen_nganh
        '
        Me.cmbID_chuyen_nganh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_chuyen_nganh.Location = New System.Drawing.Point(326, 23)
        Me.cmbID_chuyen_nganh.MaxDropDownItems = 5
        Me.cmbID_chuyen_nganh.Name = "cmbID_chuyen_nganh"
        Me.cmbID_chuyen_nganh.Size = New System.Drawing.Size(216, 24)
        Me.cmbID_chuyen_nganh.TabIndex = 271
        '
        'cmbID_he
        '
        Me.cmbID_he.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_he.Location = New System.Drawing.Point(64, 23)
        Me.cmbID_he.MaxDropDownItems = 5
        Me.cmbID_he.Name = "cmbID_he"
        Me.cmbID_he.Size = New System.Drawing.Size(145, 24)
        Me.cmbID_he.TabIndex = 270
        '
        'lblID_he
        '
        Me.lblID_he.BackColor = System.Drawing.Color.Transparent
        Me.lblID_he.Location = New System.Drawing.Point(6, 23)
        Me.lblID_he.Name = "lblID_he"
        Me.lblID_he.Size = New System.Drawing.Size(58, 24)
        Me.lblID_he.TabIndex = 272
        Me.lblID_he.Text = "Hệ :"
        Me.lblID_he.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grcLoaiThuChiChiTiet
        '
        Me.grcLoaiThuChiChiTiet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcLoaiThuChiChiTiet.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.grcLoaiThuChiChiTiet.Location = New System.Drawing.Point(1, 116)
        Me.grcLoaiThuChiChiTiet.MainView = Me.grvLoaiThuChiChiTiet
        Me.grcLoaiThuChiChiTiet.Margin = New System.Windows.Forms.Padding(4)
        Me.grcLoaiThuChiChiTiet.Name = "grcLoaiThuChiChiTiet"
        Me.grcLoaiThuChiChiTiet.Size = New System.Drawing.Size(777, 289)
        Me.grcLoaiThuChiChiTiet.TabIndex = 270
        Me.grcLoaiThuChiChiTiet.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvLoaiThuChiChiTiet})
        '
        'grvLoaiThuChiChiTiet
        '
        Me.grvLoaiThuChiChiTiet.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colID_thu_chi, Me.colTen_thu_chi, Me.colSo_tien, Me.colNam_hoc, Me.colChuyen_nganh, Me.colTen_he, Me.colID_he})
        Me.grvLoaiThuChiChiTiet.GridControl = Me.grcLoaiThuChiChiTiet
        Me.grvLoaiThuChiChiTiet.Name = "grvLoaiThuChiChiTiet"
        Me.grvLoaiThuChiChiTiet.OptionsSelection.MultiSelect = True
        Me.grvLoaiThuChiChiTiet.OptionsView.ShowGroupPanel = False
        '
        'colID_thu_chi
        '
        Me.colID_thu_chi.Caption = "ID_thu_chi"
        Me.colID_thu_chi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colID_thu_chi.FieldName = "ID_thu_chi"
        Me.colID_thu_chi.Name = "colID_thu_chi"
        Me.colID_thu_chi.Width = 65
        '
        'colTen_thu_chi
        '
        Me.colTen_thu_chi.Caption = "Tên thu chi"
        Me.colTen_thu_chi.FieldName = "Ten_thu_chi"
        Me.colTen_thu_chi.Name = "colTen_thu_chi"
        Me.colTen_thu_chi.OptionsColumn.ReadOnly = True
        Me.colTen_thu_chi.Visible = True
        Me.colTen_thu_chi.VisibleIndex = 1
        Me.colTen_thu_chi.Width = 278
        '
        'colSo_tien
        '
        Me.colSo_tien.Caption = "Số tiền"
        Me.colSo_tien.DisplayFormat.FormatString = "###,###"
        Me.colSo_tien.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSo_tien.FieldName = "So_tien"
        Me.colSo_tien.Name = "colSo_tien"
        Me.colSo_tien.OptionsColumn.ReadOnly = True
        Me.colSo_tien.Visible = True
        Me.colSo_tien.VisibleIndex = 2
        Me.colSo_tien.Width = 116
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.Visible = True
        Me.colChon.VisibleIndex = 0
        Me.colChon.Width = 52
        '
        'colNam_hoc
        '
        Me.colNam_hoc.Caption = "Năm học"
        Me.colNam_hoc.FieldName = "Nam_hoc"
        Me.colNam_hoc.Name = "colNam_hoc"
        Me.colNam_hoc.Visible = True
        Me.colNam_hoc.VisibleIndex = 3
        Me.colNam_hoc.Width = 101
        '
        'colTen_he
        '
        Me.colTen_he.Caption = "Hệ"
        Me.colTen_he.FieldName = "Ten_he"
        Me.colTen_he.Name = "colTen_he"
        Me.colTen_he.Visible = True
        Me.colTen_he.VisibleIndex = 5
        Me.colTen_he.Width = 108
        '
        'colID_he
        '
        Me.colID_he.Caption = "ID_he"
        Me.colID_he.FieldName = "ID_he"
        Me.colID_he.Name = "colID_he"
        '
        'colChuyen_nganh
        '
        Me.colChuyen_nganh.Caption = "Chuyên ngành"
        Me.colChuyen_nganh.FieldName = "Chuyen_nganh"
        Me.colChuyen_nganh.Name = "colChuyen_nganh"
        Me.colChuyen_nganh.Visible = True
        Me.colChuyen_nganh.VisibleIndex = 4
        Me.colChuyen_nganh.Width = 101
        '
        'lorlaVia_LoaiThuChiChiTiet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(782, 460)
        Me.Controls.Add(Me.grcLoaiThuChiChiTiet)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbID_thu_chi)
        Me.Controls.Add(Me.cmbNam_hoc)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdSave)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "lorlaVia_LoaiThuChiChiTiet"
        Me.Text = "DANH MUC CAC KHOAN THU CHI TIET"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grcLoaiThuChiChiTiet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvLoaiThuChiChiTiet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSo_tien As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImgMain As DevExpress.Utils.ImageCollection
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbID_thu_chi As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNam_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbID_chuyen_nganh As System.Windows.Forms.ComboBox
    Friend WithEvents cmbID_he As System.Windows.Forms.ComboBox
    Friend WithEvents lblID_he As System.Windows.Forms.Label
    Friend WithEvents grcLoaiThuChiChiTiet As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvLoaiThuChiChiTiet As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_thu_chi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_thu_chi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSo_tien As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNam_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_he As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_he As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChuyen_nganh As DevExpress.XtraGrid.Columns.GridColumn
End Class
