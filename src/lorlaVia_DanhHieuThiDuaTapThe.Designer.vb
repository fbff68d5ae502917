<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhHieuThiDuaTapThe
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.cmdSeach = New System.Windows.Forms.ToolStripButton()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.cmdAdd = New System.Windows.Forms.ToolStripButton()
        Me.cmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton()
        Me.cmdExportExcel = New System.Windows.Forms.ToolStripButton()
        Me.cmdClose = New System.Windows.Forms.ToolStripButton()
        Me.grdDanhSachLop = New System.Windows.Forms.DataGridView()
        Me.Chon = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Ten_lop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Khoa_hoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_he = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_khoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chuyen_nganh = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbNam_hoc = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbHoc_ky = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.optAll1 = New System.Windows.Forms.CheckBox()
        Me.txtSoLop1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbID_danh_hieu = New System.Windows.Forms.ComboBox()
        Me.lblID_danh_hieu = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLy_do = New System.Windows.Forms.TextBox()
        Me.lblLy_do = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grdViewDSDanhHieu = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Ten_lop1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Khoa_hoc1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ten_he1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Khoa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chuyen_nganh1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.optAll = New System.Windows.Forms.CheckBox()
        Me.txtSoLop = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbID_cap = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbID_he = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbKhoa_hoc = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbID_khoa = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolStrip.SuspendLayout()
        CType(Me.grdDanhSachLop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDSDanhHieu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdSeach, Me.cmdSave, Me.cmdAdd, Me.cmdDelete, Me.cmdPrint, Me.cmdExportExcel, Me.cmdClose})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip.TabIndex = 29
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'cmdSeach
        '
        Me.cmdSeach.Image = My.Resources.Resources.Search
        Me.cmdSeach.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSeach.Name = "cmdSeach"
        Me.cmdSeach.Size = New System.Drawing.Size(75, 22)
        Me.cmdSeach.Text = "Lọc lớp"
        '
        'cmdSave
        '
        Me.cmdSave.Image = My.Resources.Resources.Save
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(53, 22)
        Me.cmdSave.Text = "Lưu"
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = My.Resources.Resources.Add
        Me.cmdAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(88, 22)
        Me.cmdAdd.Text = "Thêm lớp"
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = My.Resources.Resources.Delete
        Me.cmdDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(76, 22)
        Me.cmdDelete.Text = "Xoá lớp"
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = My.Resources.Resources.Print
        Me.cmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 22)
        Me.cmdPrint.Text = "In ds thi đua"
        '
        'cmdExportExcel
        '
        Me.cmdExportExcel.Image = My.Resources.Resources.Excel
        Me.cmdExportExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExportExcel.Name = "cmdExportExcel"
        Me.cmdExportExcel.Size = New System.Drawing.Size(110, 22)
        Me.cmdExportExcel.Text = "Xuất ra Excel"
        '
        'cmdClose
        '
        Me.cmdClose.Image = My.Resources.Resources.Close
        Me.cmdClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(65, 22)
        Me.cmdClose.Text = "Thoát"
        '
        'grdDanhSachLop
        '
        Me.grdDanhSachLop.AllowUserToAddRows = False
        Me.grdDanhSachLop.AllowUserToDeleteRows = False
        Me.grdDanhSachLop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDanhSachLop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdDanhSachLop.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDanhSachLop.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdDanhSachLop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDanhSachLop.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Chon, Me.Ten_lop, Me.Khoa_hoc, Me.Ten_he, Me.Ten_khoa, Me.Chuyen_nganh})
        Me.grdDanhSachLop.Location = New System.Drawing.Point(0, 188)
        Me.grdDanhSachLop.Name = "grdDanhSachLop"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDanhSachLop.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdDanhSachLop.RowHeadersVisible = False
        Me.grdDanhSachLop.Size = New System.Drawing.Size(792, 153)
        Me.grdDanhSachLop.TabIndex = 82
        '
        'Chon
        '
        Me.Chon.DataPropertyName = "Chon"
        Me.Chon.FalseValue = "False"
        Me.Chon.HeaderText = "Chọn"
        Me.Chon.MinimumWidth = 45
        Me.Chon.Name = "Chon"
        Me.Chon.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Chon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Chon.TrueValue = "True"
        Me.Chon.Width = 45
        '
        'Ten_lop
        '
        Me.Ten_lop.DataPropertyName = "Ten_lop"
        DataGridViewCellStyle15.NullValue = """"""
        Me.Ten_lop.DefaultCellStyle = DataGridViewCellStyle15
        Me.Ten_lop.HeaderText = "Tên lớp"
        Me.Ten_lop.MinimumWidth = 120
        Me.Ten_lop.Name = "Ten_lop"
        Me.Ten_lop.ReadOnly = True
        Me.Ten_lop.Width = 120
        '
        'Khoa_hoc
        '
        Me.Khoa_hoc.DataPropertyName = "Khoa_hoc"
        DataGridViewCellStyle16.NullValue = """"""
        Me.Khoa_hoc.DefaultCellStyle = DataGridViewCellStyle16
        Me.Khoa_hoc.HeaderText = "Khoá học"
        Me.Khoa_hoc.MinimumWidth = 120
        Me.Khoa_hoc.Name = "Khoa_hoc"
        Me.Khoa_hoc.ReadOnly = True
        Me.Khoa_hoc.Width = 120
        '
        'Ten_he
        '
        Me.Ten_he.DataPropertyName = "Ten_he"
        DataGridViewCellStyle17.NullValue = """"""
        Me.Ten_he.DefaultCellStyle = DataGridViewCellStyle17
        Me.Ten_he.HeaderText = "Hệ đào tạo"
        Me.Ten_he.MinimumWidth = 150
        Me.Ten_he.Name = "Ten_he"
        Me.Ten_he.ReadOnly = True
        Me.Ten_he.Width = 150
        '
        'Ten_khoa
        '
        Me.Ten_khoa.DataPropertyName = "Ten_Khoa"
        DataGridViewCellStyle18.NullValue = """"""
        Me.Ten_khoa.DefaultCellStyle = DataGridViewCellStyle18
        Me.Ten_khoa.HeaderText = "Khoa"
        Me.Ten_khoa.MinimumWidth = 200
        Me.Ten_khoa.Name = "Ten_khoa"
        Me.Ten_khoa.ReadOnly = True
        Me.Ten_khoa.Width = 200
        '
        'Chuyen_nganh
        '
        Me.Chuyen_nganh.DataPropertyName = "Chuyen_nganh"
        DataGridViewCellStyle19.NullValue = """"""
        Me.Chuyen_nganh.DefaultCellStyle = DataGridViewCellStyle19
        Me.Chuyen_nganh.HeaderText = "Chuyên ngành"
        Me.Chuyen_nganh.MinimumWidth = 150
        Me.Chuyen_nganh.Name = "Chuyen_nganh"
        Me.Chuyen_nganh.ReadOnly = True
        Me.Chuyen_nganh.Width = 150
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(456, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 24)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "(*)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(163, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 24)
        Me.Label5.TabIndex = 96
        Me.Label5.Text = "(*)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbNam_hoc
        '
        Me.cmbNam_hoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbNam_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_hoc.Location = New System.Drawing.Point(312, 57)
        Me.cmbNam_hoc.Name = "cmbNam_hoc"
        Me.cmbNam_hoc.Size = New System.Drawing.Size(138, 24)
        Me.cmbNam_hoc.TabIndex = 94
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(236, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 24)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Năm học:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbHoc_ky
        '
        Me.cmbHoc_ky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoc_ky.Location = New System.Drawing.Point(93, 56)
        Me.cmbHoc_ky.Name = "cmbHoc_ky"
        Me.cmbHoc_ky.Size = New System.Drawing.Size(64, 24)
        Me.cmbHoc_ky.TabIndex = 92
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(22, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 24)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Học kỳ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optAll1
        '
        Me.optAll1.BackColor = System.Drawing.Color.Transparent
        Me.optAll1.Location = New System.Drawing.Point(22, 343)
        Me.optAll1.Name = "optAll1"
        Me.optAll1.Size = New System.Drawing.Size(100, 24)
        Me.optAll1.TabIndex = 98
        Me.optAll1.Text = "Chọn tất cả"
        Me.optAll1.UseVisualStyleBackColor = False
        '
        'txtSoLop1
        '
        Me.txtSoLop1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSoLop1.BackColor = System.Drawing.Color.Transparent
        Me.txtSoLop1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSoLop1.ForeColor = System.Drawing.Color.Maroon
        Me.txtSoLop1.Location = New System.Drawing.Point(736, 344)
        Me.txtSoLop1.Name = "txtSoLop1"
        Me.txtSoLop1.Size = New System.Drawing.Size(44, 18)
        Me.txtSoLop1.TabIndex = 104
        Me.txtSoLop1.Text = "0"
        Me.txtSoLop1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label4.Location = New System.Drawing.Point(599, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 18)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Tổng số lớp:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_danh_hieu
        '
        Me.cmbID_danh_hieu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbID_danh_hieu.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_danh_hieu.ItemHeight = 16
        Me.cmbID_danh_hieu.Items.AddRange(New Object() {"Tiên tiến", "Xuất sắc"})
        Me.cmbID_danh_hieu.Location = New System.Drawing.Point(565, 56)
        Me.cmbID_danh_hieu.Name = "cmbID_danh_hieu"
        Me.cmbID_danh_hieu.Size = New System.Drawing.Size(196, 24)
        Me.cmbID_danh_hieu.TabIndex = 105
        '
        'lblID_danh_hieu
        '
        Me.lblID_danh_hieu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblID_danh_hieu.BackColor = System.Drawing.Color.Transparent
        Me.lblID_danh_hieu.Location = New System.Drawing.Point(490, 56)
        Me.lblID_danh_hieu.Name = "lblID_danh_hieu"
        Me.lblID_danh_hieu.Size = New System.Drawing.Size(69, 24)
        Me.lblID_danh_hieu.TabIndex = 106
        Me.lblID_danh_hieu.Text = "Xếp loại :"
        Me.lblID_danh_hieu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(767, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 24)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "(*)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLy_do
        '
        Me.txtLy_do.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLy_do.Location = New System.Drawing.Point(93, 110)
        Me.txtLy_do.Multiline = True
        Me.txtLy_do.Name = "txtLy_do"
        Me.txtLy_do.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLy_do.Size = New System.Drawing.Size(668, 52)
        Me.txtLy_do.TabIndex = 108
        '
        'lblLy_do
        '
        Me.lblLy_do.BackColor = System.Drawing.Color.Transparent
        Me.lblLy_do.Location = New System.Drawing.Point(-2, 114)
        Me.lblLy_do.Name = "lblLy_do"
        Me.lblLy_do.Size = New System.Drawing.Size(89, 48)
        Me.lblLy_do.TabIndex = 109
        Me.lblLy_do.Text = "Lý do công nhận:"
        Me.lblLy_do.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(767, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 24)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "(*)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdViewDSDanhHieu
        '
        Me.grdViewDSDanhHieu.AllowUserToAddRows = False
        Me.grdViewDSDanhHieu.AllowUserToDeleteRows = False
        Me.grdViewDSDanhHieu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdViewDSDanhHieu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdViewDSDanhHieu.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDSDanhHieu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.grdViewDSDanhHieu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdViewDSDanhHieu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn, Me.Ten_lop1, Me.Khoa_hoc1, Me.Ten_he1, Me.Khoa, Me.Chuyen_nganh1})
        Me.grdViewDSDanhHieu.Location = New System.Drawing.Point(0, 365)
        Me.grdViewDSDanhHieu.Name = "grdViewDSDanhHieu"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdViewDSDanhHieu.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.grdViewDSDanhHieu.RowHeadersVisible = False
        Me.grdViewDSDanhHieu.Size = New System.Drawing.Size(792, 200)
        Me.grdViewDSDanhHieu.TabIndex = 111
        '
        'DataGridViewCheckBoxColumn
        '
        Me.DataGridViewCheckBoxColumn.DataPropertyName = "Chon"
        Me.DataGridViewCheckBoxColumn.FalseValue = "False"
        Me.DataGridViewCheckBoxColumn.HeaderText = "Chọn"
        Me.DataGridViewCheckBoxColumn.MinimumWidth = 45
        Me.DataGridViewCheckBoxColumn.Name = "DataGridViewCheckBoxColumn"
        Me.DataGridViewCheckBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn.TrueValue = "True"
        Me.DataGridViewCheckBoxColumn.Width = 45
        '
        'Ten_lop1
        '
        Me.Ten_lop1.DataPropertyName = "Ten_lop"
        DataGridViewCellStyle22.NullValue = """"""
        Me.Ten_lop1.DefaultCellStyle = DataGridViewCellStyle22
        Me.Ten_lop1.HeaderText = "Tên lớp"
        Me.Ten_lop1.MinimumWidth = 120
        Me.Ten_lop1.Name = "Ten_lop1"
        Me.Ten_lop1.ReadOnly = True
        Me.Ten_lop1.Width = 120
        '
        'Khoa_hoc1
        '
        Me.Khoa_hoc1.DataPropertyName = "Khoa_hoc"
        DataGridViewCellStyle23.NullValue = """"""
        Me.Khoa_hoc1.DefaultCellStyle = DataGridViewCellStyle23
        Me.Khoa_hoc1.HeaderText = "Khoá học"
        Me.Khoa_hoc1.MinimumWidth = 120
        Me.Khoa_hoc1.Name = "Khoa_hoc1"
        Me.Khoa_hoc1.ReadOnly = True
        Me.Khoa_hoc1.Width = 120
        '
        'Ten_he1
        '
        Me.Ten_he1.DataPropertyName = "Ten_he"
        DataGridViewCellStyle24.NullValue = """"""
        Me.Ten_he1.DefaultCellStyle = DataGridViewCellStyle24
        Me.Ten_he1.HeaderText = "Hệ đào tạo"
        Me.Ten_he1.MinimumWidth = 150
        Me.Ten_he1.Name = "Ten_he1"
        Me.Ten_he1.ReadOnly = True
        Me.Ten_he1.Width = 150
        '
        'Khoa
        '
        Me.Khoa.DataPropertyName = "Ten_Khoa"
        DataGridViewCellStyle25.NullValue = """"""
        Me.Khoa.DefaultCellStyle = DataGridViewCellStyle25
        Me.Khoa.HeaderText = "Khoa"
        Me.Khoa.MinimumWidth = 200
        Me.Khoa.Name = "Khoa"
        Me.Khoa.ReadOnly = True
        Me.Khoa.Width = 200
        '
        'Chuyen_nganh1
        '
        Me.Chuyen_nganh1.DataPropertyName = "Chuyen_nganh"
        DataGridViewCellStyle26.NullValue = """"""
        Me.Chuyen_nganh1.DefaultCellStyle = DataGridViewCellStyle26
        Me.Chuyen_nganh1.HeaderText = "Chuyên ngành"
        Me.Chuyen_nganh1.MinimumWidth = 150
        Me.Chuyen_nganh1.Name = "Chuyen_nganh1"
        Me.Chuyen_nganh1.ReadOnly = True
        Me.Chuyen_nganh1.Width = 150
        '
        'optAll
        '
        Me.optAll.BackColor = System.Drawing.Color.Transparent
        Me.optAll.Location = New System.Drawing.Point(22, 164)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(100, 24)
        Me.optAll.TabIndex = 112
        Me.optAll.Text = "Chọn tất cả"
        Me.optAll.UseVisualStyleBackColor = False
        '
        'txtSoLop
        '
        Me.txtSoLop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSoLop.BackColor = System.Drawing.Color.Transparent
        Me.txtSoLop.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSoLop.ForeColor = System.Drawing.Color.Maroon
        Me.txtSoLop.Location = New System.Drawing.Point(736, 167)
        Me.txtSoLop.Name = "txtSoLop"
        Me.txtSoLop.Size = New System.Drawing.Size(44, 18)
        Me.txtSoLop.TabIndex = 114
        Me.txtSoLop.Text = "0"
        Me.txtSoLop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label9.Location = New System.Drawing.Point(599, 167)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 18)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "Tổng số lớp:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(767, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 24)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "(*)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbID_cap
        '
        Me.cmbID_cap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbID_cap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_cap.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_cap.ItemHeight = 16
        Me.cmbID_cap.Location = New System.Drawing.Point(565, 83)
        Me.cmbID_cap.Name = "cmbID_cap"
        Me.cmbID_cap.Size = New System.Drawing.Size(196, 24)
        Me.cmbID_cap.TabIndex = 115
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(433, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 24)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "Cấp khen thưởng:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_he
        '
        Me.cmbID_he.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_he.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_he.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_he.Location = New System.Drawing.Point(93, 29)
        Me.cmbID_he.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbID_he.Name = "cmbID_he"
        Me.cmbID_he.Size = New System.Drawing.Size(163, 24)
        Me.cmbID_he.TabIndex = 119
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 25)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Hệ đào tạo:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbKhoa_hoc
        '
        Me.cmbKhoa_hoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbKhoa_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKhoa_hoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKhoa_hoc.Location = New System.Drawing.Point(565, 29)
        Me.cmbKhoa_hoc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbKhoa_hoc.Name = "cmbKhoa_hoc"
        Me.cmbKhoa_hoc.Size = New System.Drawing.Size(196, 24)
        Me.cmbKhoa_hoc.TabIndex = 123
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(481, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 25)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "Khóa học :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbID_khoa
        '
        Me.cmbID_khoa.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmbID_khoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbID_khoa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbID_khoa.Location = New System.Drawing.Point(312, 30)
        Me.cmbID_khoa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbID_khoa.Name = "cmbID_khoa"
        Me.cmbID_khoa.Size = New System.Drawing.Size(164, 24)
        Me.cmbID_khoa.TabIndex = 121
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(256, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 25)
        Me.Label13.TabIndex = 120
        Me.Label13.Text = "Khoa:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lorlaVia_DanhHieuThiDuaTapThe
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.cmbKhoa_hoc)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmbID_khoa)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbID_he)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbID_cap)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtSoLop)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.optAll)
        Me.Controls.Add(Me.grdViewDSDanhHieu)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtLy_do)
        Me.Controls.Add(Me.lblLy_do)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbID_danh_hieu)
        Me.Controls.Add(Me.lblID_danh_hieu)
        Me.Controls.Add(Me.txtSoLop1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grdDanhSachLop)
        Me.Controls.Add(Me.optAll1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbNam_hoc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbHoc_ky)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.KeyPreview = True
        Me.Name = "lorlaVia_DanhHieuThiDuaTapThe"
        Me.Text = "Danh hiệu thi đua tập thể"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.grdDanhSachLop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDSDanhHieu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdDanhSachLop As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbNam_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbHoc_ky As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optAll1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSoLop1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbID_danh_hieu As System.Windows.Forms.ComboBox
    Friend WithEvents lblID_danh_hieu As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLy_do As System.Windows.Forms.TextBox
    Friend WithEvents lblLy_do As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents grdViewDSDanhHieu As System.Windows.Forms.DataGridView
    Friend WithEvents cmdExportExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents optAll As System.Windows.Forms.CheckBox
    Friend WithEvents txtSoLop As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbID_cap As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbID_he As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbKhoa_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbID_khoa As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Chon As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Ten_lop As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Khoa_hoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ten_he As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ten_khoa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chuyen_nganh As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Ten_lop1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Khoa_hoc1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ten_he1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Khoa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chuyen_nganh1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSeach As System.Windows.Forms.ToolStripButton
End Class
