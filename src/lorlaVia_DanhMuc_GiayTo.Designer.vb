<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_DanhMuc_GiayTo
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
        Me.grcDanhSach = New DevExpress.XtraGrid.GridControl()
        Me.grvDanhSach = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cb_Nam_nhap_hoc = New System.Windows.Forms.ComboBox()
        Me.cb_He_ts = New System.Windows.Forms.ComboBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.bt_Them_giay_to = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_Sua_giay_to = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_Luu = New DevExpress.XtraEditors.SimpleButton()
        Me.bt_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel_Nam_He = New System.Windows.Forms.Panel()
        Me.cb_DoiTuong_TS = New System.Windows.Forms.ComboBox()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_Ma_giay_to = New System.Windows.Forms.TextBox()
        Me.txt_Ten_giay_to = New System.Windows.Forms.TextBox()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.bt_Xoa = New DevExpress.XtraEditors.SimpleButton()
        Me.Loai_giay_to = New DevExpress.XtraEditors.LabelControl()
        Me.cb_Loai_giay_to = New System.Windows.Forms.ComboBox()
        Me.Ch_ChonTatCa = New System.Windows.Forms.CheckBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Nam_He.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcDanhSach
        '
        Me.grcDanhSach.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grcDanhSach.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grcDanhSach.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grcDanhSach.Location = New System.Drawing.Point(32, 222)
        Me.grcDanhSach.MainView = Me.grvDanhSach
        Me.grcDanhSach.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grcDanhSach.Name = "grcDanhSach"
        Me.grcDanhSach.Size = New System.Drawing.Size(1012, 308)
        Me.grcDanhSach.TabIndex = 0
        Me.grcDanhSach.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvDanhSach})
        '
        'grvDanhSach
        '
        Me.grvDanhSach.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn1, Me.GridColumn2})
        Me.grvDanhSach.GridControl = Me.grcDanhSach
        Me.grvDanhSach.Name = "grvDanhSach"
        Me.grvDanhSach.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Classic
        Me.grvDanhSach.OptionsView.ShowGroupPanel = False
        Me.grvDanhSach.ViewCaption = "DANH SÁCH CÁC LOẠI GIẤY TỜ"
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Center]
        Me.GridColumn3.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn3.Caption = "Chọn"
        Me.GridColumn3.FieldName = "Chon"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 42
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Center]
        Me.GridColumn1.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn1.Caption = "Mã giấy tờ"
        Me.GridColumn1.FieldName = "Ma_giay_to"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 82
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Center]
        Me.GridColumn2.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn2.Caption = "Tên giấy tờ"
        Me.GridColumn2.FieldName = "Ten_giay_to"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 475
        '
        'cb_Nam_nhap_hoc
        '
        Me.cb_Nam_nhap_hoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Nam_nhap_hoc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Nam_nhap_hoc.FormattingEnabled = True
        Me.cb_Nam_nhap_hoc.Location = New System.Drawing.Point(223, 7)
        Me.cb_Nam_nhap_hoc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cb_Nam_nhap_hoc.Name = "cb_Nam_nhap_hoc"
        Me.cb_Nam_nhap_hoc.Size = New System.Drawing.Size(192, 30)
        Me.cb_Nam_nhap_hoc.TabIndex = 1
        '
        'cb_He_ts
        '
        Me.cb_He_ts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_He_ts.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_He_ts.FormattingEnabled = True
        Me.cb_He_ts.Location = New System.Drawing.Point(595, 7)
        Me.cb_He_ts.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cb_He_ts.Name = "cb_He_ts"
        Me.cb_He_ts.Size = New System.Drawing.Size(323, 30)
        Me.cb_He_ts.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(63, 11)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(112, 22)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Năm nhập học"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(452, 11)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(106, 22)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Hệ tuyển sinh"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(95, 105)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(85, 22)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Mã giấy tờ"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(95, 154)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(89, 22)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Tên giấy tờ"
        '
        'bt_Them_giay_to
        '
        Me.bt_Them_giay_to.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Them_giay_to.Image = My.Resources.Resources.Add
        Me.bt_Them_giay_to.Location = New System.Drawing.Point(232, 543)
        Me.bt_Them_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bt_Them_giay_to.Name = "bt_Them_giay_to"
        Me.bt_Them_giay_to.Size = New System.Drawing.Size(149, 39)
        Me.bt_Them_giay_to.TabIndex = 6
        Me.bt_Them_giay_to.Text = "Thêm giấy tờ"
        '
        'bt_Sua_giay_to
        '
        Me.bt_Sua_giay_to.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Sua_giay_to.Image = My.Resources.Resources.Edit
        Me.bt_Sua_giay_to.Location = New System.Drawing.Point(392, 543)
        Me.bt_Sua_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bt_Sua_giay_to.Name = "bt_Sua_giay_to"
        Me.bt_Sua_giay_to.Size = New System.Drawing.Size(149, 39)
        Me.bt_Sua_giay_to.TabIndex = 6
        Me.bt_Sua_giay_to.Text = "Sửa giấy tờ"
        '
        'bt_Luu
        '
        Me.bt_Luu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Luu.Image = My.Resources.Resources.Save
        Me.bt_Luu.Location = New System.Drawing.Point(555, 543)
        Me.bt_Luu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bt_Luu.Name = "bt_Luu"
        Me.bt_Luu.Size = New System.Drawing.Size(149, 39)
        Me.bt_Luu.TabIndex = 6
        Me.bt_Luu.Text = "Lưu lại"
        '
        'bt_Thoat
        '
        Me.bt_Thoat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Thoat.Image = My.Resources.Resources.Close
        Me.bt_Thoat.Location = New System.Drawing.Point(880, 543)
        Me.bt_Thoat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bt_Thoat.Name = "bt_Thoat"
        Me.bt_Thoat.Size = New System.Drawing.Size(149, 39)
        Me.bt_Thoat.TabIndex = 6
        Me.bt_Thoat.Text = "Thoát"
        '
        'Panel_Nam_He
        '
        Me.Panel_Nam_He.Controls.Add(Me.cb_DoiTuong_TS)
        Me.Panel_Nam_He.Controls.Add(Me.cb_Nam_nhap_hoc)
        Me.Panel_Nam_He.Controls.Add(Me.cb_He_ts)
        Me.Panel_Nam_He.Controls.Add(Me.LabelControl1)
        Me.Panel_Nam_He.Controls.Add(Me.LabelControl2)
        Me.Panel_Nam_He.Controls.Add(Me.LabelControl6)
        Me.Panel_Nam_He.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Nam_He.Location = New System.Drawing.Point(32, 5)
        Me.Panel_Nam_He.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel_Nam_He.Name = "Panel_Nam_He"
        Me.Panel_Nam_He.Size = New System.Drawing.Size(1012, 100)
        Me.Panel_Nam_He.TabIndex = 7
        '
        'cb_DoiTuong_TS
        '
        Me.cb_DoiTuong_TS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_DoiTuong_TS.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_DoiTuong_TS.FormattingEnabled = True
        Me.cb_DoiTuong_TS.Location = New System.Drawing.Point(223, 54)
        Me.cb_DoiTuong_TS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cb_DoiTuong_TS.Name = "cb_DoiTuong_TS"
        Me.cb_DoiTuong_TS.Size = New System.Drawing.Size(695, 30)
        Me.cb_DoiTuong_TS.TabIndex = 11
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(63, 58)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(108, 22)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Đối tượng TS"
        '
        'txt_Ma_giay_to
        '
        Me.txt_Ma_giay_to.Enabled = False
        Me.txt_Ma_giay_to.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ma_giay_to.Location = New System.Drawing.Point(255, 106)
        Me.txt_Ma_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt_Ma_giay_to.MaxLength = 15
        Me.txt_Ma_giay_to.Name = "txt_Ma_giay_to"
        Me.txt_Ma_giay_to.Size = New System.Drawing.Size(192, 30)
        Me.txt_Ma_giay_to.TabIndex = 8
        '
        'txt_Ten_giay_to
        '
        Me.txt_Ten_giay_to.Enabled = False
        Me.txt_Ten_giay_to.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ten_giay_to.Location = New System.Drawing.Point(255, 154)
        Me.txt_Ten_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt_Ten_giay_to.MaxLength = 254
        Me.txt_Ten_giay_to.Multiline = True
        Me.txt_Ten_giay_to.Name = "txt_Ten_giay_to"
        Me.txt_Ten_giay_to.Size = New System.Drawing.Size(695, 57)
        Me.txt_Ten_giay_to.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Location = New System.Drawing.Point(972, 156)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(18, 16)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "(*)"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'bt_Xoa
        '
        Me.bt_Xoa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_Xoa.Image = My.Resources.Resources.Delete
        Me.bt_Xoa.Location = New System.Drawing.Point(720, 543)
        Me.bt_Xoa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.bt_Xoa.Name = "bt_Xoa"
        Me.bt_Xoa.Size = New System.Drawing.Size(149, 39)
        Me.bt_Xoa.TabIndex = 6
        Me.bt_Xoa.Text = "Xóa giấy tờ"
        '
        'Loai_giay_to
        '
        Me.Loai_giay_to.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loai_giay_to.Location = New System.Drawing.Point(484, 110)
        Me.Loai_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Loai_giay_to.Name = "Loai_giay_to"
        Me.Loai_giay_to.Size = New System.Drawing.Size(95, 22)
        Me.Loai_giay_to.TabIndex = 5
        Me.Loai_giay_to.Text = "Loại giấy tờ"
        '
        'cb_Loai_giay_to
        '
        Me.cb_Loai_giay_to.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_Loai_giay_to.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Loai_giay_to.FormattingEnabled = True
        Me.cb_Loai_giay_to.Location = New System.Drawing.Point(627, 106)
        Me.cb_Loai_giay_to.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cb_Loai_giay_to.Name = "cb_Loai_giay_to"
        Me.cb_Loai_giay_to.Size = New System.Drawing.Size(323, 30)
        Me.cb_Loai_giay_to.TabIndex = 2
        '
        'Ch_ChonTatCa
        '
        Me.Ch_ChonTatCa.AutoSize = True
        Me.Ch_ChonTatCa.Location = New System.Drawing.Point(75, 193)
        Me.Ch_ChonTatCa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ch_ChonTatCa.Name = "Ch_ChonTatCa"
        Me.Ch_ChonTatCa.Size = New System.Drawing.Size(102, 21)
        Me.Ch_ChonTatCa.TabIndex = 11
        Me.Ch_ChonTatCa.Text = "Chọn tất cả"
        Me.Ch_ChonTatCa.UseVisualStyleBackColor = True
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl7.Location = New System.Drawing.Point(972, 110)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(18, 16)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "(*)"
        '
        'lorlaVia_DanhMuc_GiayTo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 597)
        Me.Controls.Add(Me.Ch_ChonTatCa)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.cb_Loai_giay_to)
        Me.Controls.Add(Me.txt_Ten_giay_to)
        Me.Controls.Add(Me.txt_Ma_giay_to)
        Me.Controls.Add(Me.Loai_giay_to)
        Me.Controls.Add(Me.Panel_Nam_He)
        Me.Controls.Add(Me.bt_Xoa)
        Me.Controls.Add(Me.bt_Thoat)
        Me.Controls.Add(Me.bt_Luu)
        Me.Controls.Add(Me.bt_Sua_giay_to)
        Me.Controls.Add(Me.bt_Them_giay_to)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.grcDanhSach)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "lorlaVia_DanhMuc_GiayTo"
        Me.Text = "Xóa"
        CType(Me.grcDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvDanhSach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Nam_He.ResumeLayout(False)
        Me.Panel_Nam_He.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grcDanhSach As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvDanhSach As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cb_Nam_nhap_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents cb_He_ts As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bt_Them_giay_to As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_Sua_giay_to As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_Luu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bt_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel_Nam_He As System.Windows.Forms.Panel
    Friend WithEvents txt_Ma_giay_to As System.Windows.Forms.TextBox
    Friend WithEvents txt_Ten_giay_to As System.Windows.Forms.TextBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents bt_Xoa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cb_Loai_giay_to As System.Windows.Forms.ComboBox
    Friend WithEvents Loai_giay_to As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cb_DoiTuong_TS As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Ch_ChonTatCa As CheckBox
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
