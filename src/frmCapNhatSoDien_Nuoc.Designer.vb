<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCapNhatSoDien_Nuoc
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
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvPhong = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colChon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colToa_nha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSo_phong_ktx = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSuc_chua = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChi_so_dien = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChi_so_nuoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_dien_nuoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colThang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNam_hoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdThem = New DevExpress.XtraEditors.SimpleButton()
        Me.cbChon_tat_ca = New System.Windows.Forms.CheckBox()
        Me.cmbHoc_ky = New System.Windows.Forms.ComboBox()
        Me.LabelOption1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbNam_hoc = New System.Windows.Forms.ComboBox()
        Me.cmbThang_nhap = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbInTienDienNuoc = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvPhong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grcDanhSach.Location = New System.Drawing.Point(6, 33)
        Me.grcDanhSach.MainView = Me.grvPhong
        Me.grcDanhSach.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(692, 344)
        Me.grcDanhSach.TabIndex = 32
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvPhong})
        '
        'grvPhong
        '
        Me.grvPhong.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChon, Me.colID_phong_ktx, Me.colToa_nha, Me.colSo_phong_ktx, Me.colSuc_chua, Me.colChi_so_dien, Me.colChi_so_nuoc, Me.colID_dien_nuoc, Me.colThang, Me.colKy, Me.colNam_hoc})
        Me.grvPhong.GridControl = Me.grcDanhSach
        Me.grvPhong.GroupCount = 1
        Me.grvPhong.Name = "grvPhong"
        Me.grvPhong.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grvPhong.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colToa_nha, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colChon
        '
        Me.colChon.Caption = "Chọn"
        Me.colChon.FieldName = "Chon"
        Me.colChon.Name = "colChon"
        Me.colChon.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colChon.Width = 64
        '
        'colID_phong_ktx
        '
        Me.colID_phong_ktx.Caption = "ID_phong_ktx"
        Me.colID_phong_ktx.FieldName = "ID_phong_ktx"
        Me.colID_phong_ktx.Name = "colID_phong_ktx"
        '
        'colToa_nha
        '
        Me.colToa_nha.Caption = "Nhà"
        Me.colToa_nha.FieldName = "Ten_nha"
        Me.colToa_nha.Name = "colToa_nha"
        '
        'colSo_phong_ktx
        '
        Me.colSo_phong_ktx.Caption = "Số phòng KTX"
        Me.colSo_phong_ktx.FieldName = "So_phong_ktx"
        Me.colSo_phong_ktx.Name = "colSo_phong_ktx"
        Me.colSo_phong_ktx.Visible = True
        Me.colSo_phong_ktx.VisibleIndex = 0
        Me.colSo_phong_ktx.Width = 160
        '
        'colSuc_chua
        '
        Me.colSuc_chua.Caption = "Sức chứa"
        Me.colSuc_chua.FieldName = "Suc_chua"
        Me.colSuc_chua.Name = "colSuc_chua"
        Me.colSuc_chua.Visible = True
        Me.colSuc_chua.VisibleIndex = 1
        Me.colSuc_chua.Width = 201
        '
        'colChi_so_dien
        '
        Me.colChi_so_dien.Caption = "Số điện"
        Me.colChi_so_dien.FieldName = "Chi_so_dien"
        Me.colChi_so_dien.Name = "colChi_so_dien"
        Me.colChi_so_dien.Visible = True
        Me.colChi_so_dien.VisibleIndex = 2
        Me.colChi_so_dien.Width = 121
        '
        'colChi_so_nuoc
        '
        Me.colChi_so_nuoc.Caption = "Số nước"
        Me.colChi_so_nuoc.FieldName = "Chi_so_nuoc"
        Me.colChi_so_nuoc.Name = "colChi_so_nuoc"
        Me.colChi_so_nuoc.Visible = True
        Me.colChi_so_nuoc.VisibleIndex = 3
        Me.colChi_so_nuoc.Width = 125
        '
        'colID_dien_nuoc
        '
        Me.colID_dien_nuoc.Caption = "ID_dien_nuoc"
        Me.colID_dien_nuoc.FieldName = "ID_dien_nuoc"
        Me.colID_dien_nuoc.Name = "colID_dien_nuoc"
        '
        'colThang
        '
        Me.colThang.Caption = "Tháng"
        Me.colThang.FieldName = "Thang"
        Me.colThang.Name = "colThang"
        '
        'colKy
        '
        Me.colKy.Caption = "Kỳ"
        Me.colKy.FieldName = "Ky"
        Me.colKy.Name = "colKy"
        '
        'colNam_hoc
        '
        Me.colNam_hoc.Caption = "Năm học"
        Me.colNam_hoc.FieldName = "Nam_hoc"
        Me.colNam_hoc.Name = "colNam_hoc"
        '
        'cmdThem
        '
        Me.cmdThem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdThem.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThem.Appearance.Options.UseFont = True
        Me.cmdThem.Image = Global.MeldaDex.My.Resources.Resources.Save
        Me.cmdThem.Location = New System.Drawing.Point(458, 382)
        Me.cmdThem.Name = "cmdThem"
        Me.cmdThem.Size = New System.Drawing.Size(94, 28)
        Me.cmdThem.TabIndex = 38
        Me.cmdThem.Text = "Cập nhật"
        '
        'cbChon_tat_ca
        '
        Me.cbChon_tat_ca.AutoSize = True
        Me.cbChon_tat_ca.BackColor = System.Drawing.Color.Transparent
        Me.cbChon_tat_ca.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChon_tat_ca.Location = New System.Drawing.Point(6, 6)
        Me.cbChon_tat_ca.Name = "cbChon_tat_ca"
        Me.cbChon_tat_ca.Size = New System.Drawing.Size(94, 20)
        Me.cbChon_tat_ca.TabIndex = 40
        Me.cbChon_tat_ca.Text = "Chọn tất cả"
        Me.cbChon_tat_ca.UseVisualStyleBackColor = False
        '
        'cmbHoc_ky
        '
        Me.cmbHoc_ky.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoc_ky.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHoc_ky.ItemHeight = 16
        Me.cmbHoc_ky.Location = New System.Drawing.Point(317, 4)
        Me.cmbHoc_ky.Name = "cmbHoc_ky"
        Me.cmbHoc_ky.Size = New System.Drawing.Size(43, 24)
        Me.cmbHoc_ky.TabIndex = 290
        '
        'LabelOption1
        '
        Me.LabelOption1.BackColor = System.Drawing.Color.Transparent
        Me.LabelOption1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOption1.Location = New System.Drawing.Point(253, 4)
        Me.LabelOption1.Name = "LabelOption1"
        Me.LabelOption1.Size = New System.Drawing.Size(60, 24)
        Me.LabelOption1.TabIndex = 289
        Me.LabelOption1.Text = "Học kỳ:"
        Me.LabelOption1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(381, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 288
        Me.Label2.Text = "Năm học:"
        '
        'cmbNam_hoc
        '
        Me.cmbNam_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNam_hoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNam_hoc.FormattingEnabled = True
        Me.cmbNam_hoc.Location = New System.Drawing.Point(449, 4)
        Me.cmbNam_hoc.Name = "cmbNam_hoc"
        Me.cmbNam_hoc.Size = New System.Drawing.Size(109, 24)
        Me.cmbNam_hoc.TabIndex = 287
        '
        'cmbThang_nhap
        '
        Me.cmbThang_nhap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThang_nhap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbThang_nhap.ItemHeight = 16
        Me.cmbThang_nhap.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbThang_nhap.Location = New System.Drawing.Point(178, 4)
        Me.cmbThang_nhap.Name = "cmbThang_nhap"
        Me.cmbThang_nhap.Size = New System.Drawing.Size(57, 24)
        Me.cmbThang_nhap.TabIndex = 292
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(114, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 24)
        Me.Label1.TabIndex = 291
        Me.Label1.Text = "Tháng:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbInTienDienNuoc
        '
        Me.cmbInTienDienNuoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbInTienDienNuoc.Appearance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInTienDienNuoc.Appearance.Options.UseFont = True
        Me.cmbInTienDienNuoc.Image = Global.MeldaDex.My.Resources.Resources.Print
        Me.cmbInTienDienNuoc.Location = New System.Drawing.Point(558, 382)
        Me.cmbInTienDienNuoc.Name = "cmbInTienDienNuoc"
        Me.cmbInTienDienNuoc.Size = New System.Drawing.Size(133, 28)
        Me.cmbInTienDienNuoc.TabIndex = 293
        Me.cmbInTienDienNuoc.Text = "In tiền điện nước"
        '
        'frmCapNhatSoDien_Nuoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 414)
        Me.Controls.Add(Me.cmbInTienDienNuoc)
        Me.Controls.Add(Me.cmbThang_nhap)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbHoc_ky)
        Me.Controls.Add(Me.LabelOption1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbNam_hoc)
        Me.Controls.Add(Me.cbChon_tat_ca)
        Me.Controls.Add(Me.cmdThem)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmCapNhatSoDien_Nuoc"
        Me.Text = "Cập nhật thông tin giá phòng"
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvPhong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvPhong As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSo_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSuc_chua As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_phong_ktx As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colToa_nha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdThem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbChon_tat_ca As System.Windows.Forms.CheckBox
    Friend WithEvents cmbHoc_ky As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOption1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbNam_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbThang_nhap As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colChi_so_dien As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChi_so_nuoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_dien_nuoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colThang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNam_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbInTienDienNuoc As DevExpress.XtraEditors.SimpleButton
End Class
